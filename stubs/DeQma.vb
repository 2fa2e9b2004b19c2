' Stand-in for the DeQma controls library: a breadcrumb bar that shows a path as segments, and
' file and folder dialogs that hand on to the Windows Forms dialogs.
Imports System.Windows.Forms

Namespace DeQma.BreadcrumbBar
    Public Class BreadcrumbBar
        Inherits FlowLayoutPanel

        Private _fullPath As String = String.Empty

        Public Sub New()
            WrapContents = False
            Height = 18
        End Sub

        ''' <summary>The path shown, one link label a segment, such as Home > a > b.</summary>
        Public Property FullPath As String
            Get
                Return _fullPath
            End Get
            Set(value As String)
                _fullPath = If(value, String.Empty)
                Controls.Clear()
                Dim segments = New List(Of String) From {"Home"}
                segments.AddRange(_fullPath.Replace("disk:", "").Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries))
                For Each segment In segments
                    Controls.Add(New LinkLabel With {.Text = segment, .AutoSize = True, .Margin = Padding.Empty, .LinkColor = ForeColor})
                    If segment IsNot segments.Last() Then Controls.Add(New Label With {.Text = ">", .AutoSize = True, .Margin = Padding.Empty})
                Next
            End Set
        End Property
    End Class
End Namespace

Namespace DeQma.FileFolderDialogs
    Public Class VistaSaveFileDialog
        Private ReadOnly _dialog As New SaveFileDialog()

        Public Property Filter As String
            Get
                Return _dialog.Filter
            End Get
            Set(value As String)
                _dialog.Filter = value
            End Set
        End Property
        Public Property Title As String
            Get
                Return _dialog.Title
            End Get
            Set(value As String)
                _dialog.Title = value
            End Set
        End Property
        Public Property AddExtension As Boolean
            Get
                Return _dialog.AddExtension
            End Get
            Set(value As Boolean)
                _dialog.AddExtension = value
            End Set
        End Property
        Public Property FilterIndex As Integer
            Get
                Return _dialog.FilterIndex
            End Get
            Set(value As Integer)
                _dialog.FilterIndex = value
            End Set
        End Property
        Public Property SupportMultiDottedExtensions As Boolean
            Get
                Return _dialog.SupportMultiDottedExtensions
            End Get
            Set(value As Boolean)
                _dialog.SupportMultiDottedExtensions = value
            End Set
        End Property
        Public Property DefaultExt As String
            Get
                Return _dialog.DefaultExt
            End Get
            Set(value As String)
                _dialog.DefaultExt = value
            End Set
        End Property
        Public Property FileName As String
            Get
                Return _dialog.FileName
            End Get
            Set(value As String)
                _dialog.FileName = value
            End Set
        End Property

        Public Function ShowDialog() As DialogResult
            Return _dialog.ShowDialog()
        End Function
    End Class

    Public Class VistaFolderBrowserDialog
        Private ReadOnly _dialog As New FolderBrowserDialog()

        Public Property Description As String
            Get
                Return _dialog.Description
            End Get
            Set(value As String)
                _dialog.Description = value
            End Set
        End Property
        ''' <summary>
        ''' Only stored here: the wrapped FolderBrowserDialog never receives it, so Description is
        ''' never shown as the window title, which is what this setting does in Vista-style folder
        ''' dialogs.
        ''' </summary>
        Public Property UseDescriptionForTitle As Boolean
        Public Property ShowNewFolderButton As Boolean
            Get
                Return _dialog.ShowNewFolderButton
            End Get
            Set(value As Boolean)
                _dialog.ShowNewFolderButton = value
            End Set
        End Property
        Public Property SelectedPath As String
            Get
                Return _dialog.SelectedPath
            End Get
            Set(value As String)
                _dialog.SelectedPath = value
            End Set
        End Property

        Public Function ShowDialog() As DialogResult
            Return _dialog.ShowDialog()
        End Function
    End Class
End Namespace
