' Stand-in for the CloudsLoginAPI saved-logins library: Yandex logins kept in a LiteDB file.
Imports LiteDB

Namespace CloudsLoginAPI
    Namespace Enums
        Public Enum SingleWith
            Selected
            Token
        End Enum
    End Namespace

    Namespace Model
        Public Class Yandex
            <BsonId>
            Public Property _id As Integer
            Public Property Token As String
            Public Property _UsedDate As Date
            Public Property _TheDefaultMark As String
        End Class
    End Namespace

    ''' <summary>The store; each of its parts (Select.Single, Insert, ...) works on the Yandex logins.</summary>
    Public Class LoginsAPI
        Public ReadOnly Property [Select] As SelectPart
        Public ReadOnly Property Insert As InsertPart
        Public ReadOnly Property Update As UpdatePart
        Public ReadOnly Property Delete As DeletePart

        Public Sub New(dbPath As String)
            Dim store As New Store(dbPath)
            [Select] = New SelectPart(store)
            Insert = New InsertPart(store)
            Update = New UpdatePart(store)
            Delete = New DeletePart(store)
        End Sub

        Friend Class Store
            Private ReadOnly _path As String
            Friend Sub New(path As String)
                _path = path
            End Sub
            Friend Function Use(Of T)(work As Func(Of ILiteCollection(Of Model.Yandex), T)) As T
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(_path))
                Using db As New LiteDatabase(_path)
                    Return work(db.GetCollection(Of Model.Yandex)("Yandex"))
                End Using
            End Function
        End Class

        Public Class SelectPart
            Public ReadOnly Property [Single] As SinglePart
            Public ReadOnly Property Collection As CollectionPart
            Public ReadOnly Property ByID As ByIDPart
            Friend Sub New(store As Store)
                [Single] = New SinglePart(store)
                Collection = New CollectionPart(store)
                ByID = New ByIDPart(store)
            End Sub
        End Class

        Public Class SinglePart
            Private ReadOnly _store As Store
            Friend Sub New(store As Store)
                _store = store
            End Sub
            ''' <summary>The first login whose default mark, or token, equals value; Nothing if none.</summary>
            Public Function Yandex(field As Enums.SingleWith, value As String) As Model.Yandex
                Return _store.Use(Function(c) c.FindAll().FirstOrDefault(Function(l) If(field = Enums.SingleWith.Selected, l._TheDefaultMark, l.Token) = value))
            End Function
        End Class

        Public Class CollectionPart
            Private ReadOnly _store As Store
            Friend Sub New(store As Store)
                _store = store
            End Sub
            Public Function Yandex() As List(Of Model.Yandex)
                Return _store.Use(Function(c) c.FindAll().ToList())
            End Function
        End Class

        Public Class ByIDPart
            Private ReadOnly _store As Store
            Friend Sub New(store As Store)
                _store = store
            End Sub
            Public Function Yandex(id As Integer) As Model.Yandex
                Return _store.Use(Function(c) c.FindById(id))
            End Function
        End Class

        Public Class InsertPart
            Private ReadOnly _store As Store
            Friend Sub New(store As Store)
                _store = store
            End Sub
            ''' <summary>Stores the login; a token already stored is not stored twice, and obj takes that login's id and mark.</summary>
            Public Function Yandex(obj As Model.Yandex) As Boolean
                Return _store.Use(Function(c)
                                      Dim known = c.FindAll().FirstOrDefault(Function(l) l.Token = obj.Token)
                                      If known Is Nothing Then
                                          c.Insert(obj)
                                      Else
                                          obj._id = known._id
                                          obj._TheDefaultMark = known._TheDefaultMark
                                          c.Update(obj)
                                      End If
                                      Return True
                                  End Function)
            End Function
        End Class

        Public Class UpdatePart
            Private ReadOnly _store As Store
            Friend Sub New(store As Store)
                _store = store
            End Sub
            Public Function Yandex(obj As Model.Yandex) As Boolean
                Return _store.Use(Function(c) c.Update(obj))
            End Function
        End Class

        Public Class DeletePart
            Private ReadOnly _store As Store
            Friend Sub New(store As Store)
                _store = store
            End Sub
            Public Function Yandex(id As Integer) As Boolean
                Return _store.Use(Function(c) c.Delete(id))
            End Function
        End Class
    End Class
End Namespace
