Imports LiteDB

''' <summary>
''' Tells LoadSaveDB whether to read the options document into ReadOnlySettings.opt or to write it
''' back.
''' </summary>
Public Enum DBEnum
    Load
    Save
End Enum

''' <summary>
''' The one options document of Settings\YDCdb.db. FontSize is an index into the size list
''' {"8", "10", "12"}.
''' </summary>
Public Class OptionsTable
    ''' <summary>
    ''' LiteDB treats _id as the document key, and LoadSaveDB reads the options back with
    ''' FindById(1), so the one options document must carry id 1.
    ''' </summary>
    Public Property _id As Integer
    Public Property FontName As String = FontFamily.GenericSansSerif.Name
    Public Property FontSize As Integer = 0
    Public Property ShowImageThumbnail As Boolean = True
    Public Property ThumbnailOpacity As Integer = 10
    ''' <summary>
    ''' The timeout is in minutes and held as text; ExpClnt hands it to TimeSpan.FromMinutes, so it
    ''' must convert to a number.
    ''' </summary>
    Public Property DownloadingUploadingTimeout As String = "30"
    Public Property IDMoutput As String = String.Empty
    Public Property UploadingFilesByDragDrop As Boolean = True
    Public Property LimitResults As Integer = 20
    Public Property SetProxy As Boolean
    Public Property ProxyIP As String = String.Empty
    Public Property ProxyPort As String = String.Empty
    Public Property ProxyUsername As String = String.Empty
    Public Property ProxyPassword As String = String.Empty
End Class

Public Class ReadOnlySettings
    ''' <summary>
    ''' Shared by every form; LoadSaveDB fills it at startup and writes it back when B_close is
    ''' clicked.
    ''' </summary>
    Public Shared Property opt As OptionsTable
    Public Shared ReadOnly Property CLoginAPI As New CloudsLoginAPI.LoginsAPI(Application.StartupPath & "\Settings\Logins.db")
End Class

''' <summary>One entry of the log in Settings\Log.db.</summary>
Public Class LoggingTable
    Public Enum LoggingEnum
        Unknown
        LoggedIn
        ''' <summary>
        ''' An alias takes the value of the member it names, so the numbering runs Unknown 0,
        ''' LoggedIn and Login 1, CreateFolder and Create 2, Rename 3.
        ''' </summary>
        Login = LoggedIn
        CreateFolder
        Create = CreateFolder
        Rename
        Delete
        Copy
        Move
        Upload
        Download
        Share
        UnShare
        SendURL
    End Enum

    Public Property _id As Integer
    Public Property Task As LoggingEnum
    Public Property Description As String
    Public Property Note As String
    Public Property TaskDate As String
End Class

''' <summary>A background operation of the service, kept in Settings\AsyncTasks.db.</summary>
Public Class AsyncTasksTB
    Public Property _id As Integer
    Public Property JobID As String
End Class
