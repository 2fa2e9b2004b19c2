' Stand-in for the link-shortening service that the share dialog calls (its /v3/shorten request):
' an HTTP server on 127.0.0.1 that stores each long link it is given (in links.txt beside it),
' answers the link's short form as text, and redirects a short link to its long one.
' Run: mono Shortener.exe [port], default 8765; SHORTENER_URL=http://127.0.0.1:<port> points the
' program at it.
Imports System.Net

Public Module Shortener
    Sub Main(Args As String())
        Serve(String.Format("http://127.0.0.1:{0}/", If(Args.Length > 0, Args(0), "8765")))
    End Sub

    ''' <summary>Answers requests on Prefix until the process ends.</summary>
    Public Sub Serve(Prefix As String)
        Dim Listener As New HttpListener
        Listener.Prefixes.Add(Prefix)
        Listener.Start()
        Dim Store = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "links.txt")
        Dim Links As New Dictionary(Of String, String)
        If File.Exists(Store) Then
            For Each Line In File.ReadAllLines(Store).Where(Function(L) L.Contains(vbTab))
                Links(Line.Split(vbTab)(0)) = Line.Substring(Line.IndexOf(vbTab) + 1)
            Next
        End If
        Do
            Dim Context = Listener.GetContext()
            Dim Response = Context.Response
            Try
                If Context.Request.Url.AbsolutePath = "/v3/shorten" Then
                    Dim LongUrl = Context.Request.QueryString("longUrl")
                    If String.IsNullOrEmpty(LongUrl) Then
                        Response.StatusCode = 500
                        Reply(Response, "INVALID_ARG_LONGURL")
                        Continue Do
                    End If
                    Dim Code = Links.FirstOrDefault(Function(L) L.Value = LongUrl).Key
                    If Code Is Nothing Then
                        Code = Guid.NewGuid().ToString("N").Substring(0, 7)
                        Links(Code) = LongUrl
                        File.AppendAllText(Store, Code & vbTab & LongUrl & Environment.NewLine)
                    End If
                    Reply(Response, Prefix & Code)
                ElseIf Links.ContainsKey(Context.Request.Url.AbsolutePath.Trim("/"c)) Then
                    Response.Redirect(Links(Context.Request.Url.AbsolutePath.Trim("/"c)))
                Else
                    Response.StatusCode = 404
                    Reply(Response, "NOT_FOUND")
                End If
            Finally
                Response.Close()
            End Try
        Loop
    End Sub

    Private Sub Reply(Response As HttpListenerResponse, Text As String)
        Dim Body = Text.Select(Function(C) CByte(AscW(C) And 255)).ToArray()
        Response.ContentType = "text/plain"
        Response.OutputStream.Write(Body, 0, Body.Length)
    End Sub
End Module
