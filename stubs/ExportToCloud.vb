' Stand-in for the ExportToCloud library and the services behind it (Dropbox, pCloud, Fembed,
' Dailymotion): a file sent to a service is fetched from its link into the folder of that service
' under the root named by EXPORT_TO_CLOUD_ROOT, else ExportToCloud beside the program.
Imports System.IO
Imports System.Net

Namespace ExportToCloud
    Public Enum Services
        Dropbox
        pCloud
        Fembed
        Dailymotion
    End Enum

    Public Class ProxyConfig
        Public Property ProxyIP As String
        Public Property ProxyPort As String
        Public Property ProxyUsername As String
        Public Property ProxyPassword As String
        Public Property SetProxy As Boolean
    End Class

    Public Class ReportStatus
        Public Property ProgressPercentage As Double
        Public Property BytesTransferred As Long
        Public Property TotalBytes As Long
        Public Property TextStatus As String
    End Class

    Public Interface IClient
        Function SendUrl(Service As Services, Url As String, FileName As String) As Task(Of String)
    End Interface

    Public Class EClient
        Implements IClient

        Private ReadOnly _progress As IProgress(Of ReportStatus)
        Private ReadOnly _timeout As TimeSpan

        Public Sub New(Proxy As ProxyConfig, TimeOut As TimeSpan, CloseConnection As Boolean, Progress As IProgress(Of ReportStatus))
            _progress = Progress
            _timeout = TimeOut
        End Sub

        Public Shared ReadOnly Property RootFolder As String
            Get
                Return If(Environment.GetEnvironmentVariable("EXPORT_TO_CLOUD_ROOT"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExportToCloud"))
            End Get
        End Property

        ''' <summary>Fetches the file at Url into the service's folder and returns where it is kept.</summary>
        Public Function SendUrl(Service As Services, Url As String, FileName As String) As Task(Of String) Implements IClient.SendUrl
            ' The fetch runs in this process, so the link must be reachable from this machine,
            ' whereas the named services fetch a link on their own servers; the constructor's
            ' Proxy and CloseConnection are never used, only its timeout.
            Return Task.Run(Function()
                                Dim folder = Path.Combine(RootFolder, Service.ToString())
                                Directory.CreateDirectory(folder)
                                Dim target = Path.Combine(folder, Path.GetFileName(FileName))
                                Dim request = WebRequest.Create(Url)
                                request.Timeout = CInt(Math.Min(Integer.MaxValue, _timeout.TotalMilliseconds))
                                Using response = request.GetResponse(), source = response.GetResponseStream(), sink = File.Create(target)
                                    Dim total = response.ContentLength, done = 0L, buffer(81919) As Byte
                                    Dim read = source.Read(buffer, 0, buffer.Length)
                                    While read > 0
                                        sink.Write(buffer, 0, read)
                                        done += read
                                        _progress?.Report(New ReportStatus With {.BytesTransferred = done, .TotalBytes = total, .ProgressPercentage = If(total > 0, done * 100.0 / total, 0)})
                                        read = source.Read(buffer, 0, buffer.Length)
                                    End While
                                    _progress?.Report(New ReportStatus With {.BytesTransferred = done, .TotalBytes = done, .ProgressPercentage = 100, .TextStatus = "Done"})
                                End Using
                                Return target
                            End Function)
        End Function
    End Class
End Namespace
