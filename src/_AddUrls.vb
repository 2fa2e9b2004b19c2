' Collects download links one per line, each optionally ending in "*name" to give a file name.
' When the shorten box is ticked, each non-blank line is split into link and name. The link is
' posted to a shortening service, and the returned text replaces it with the name reattached. On
' load, two DragControl objects let the title panel and title label move the window.
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports Newtonsoft

Partial Public Class _AddUrls

    Private Sub B_OK_Click(sender As Object, e As EventArgs) Handles B_OK.Click

    End Sub

    Private Sub _AddUrls_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = MainForm.Icon
        ' Each DragControl binds to one target control, so two are needed, and double-click
        ' maximising is turned off on both.
        Dim Dr As New DragControl : With Dr
            .TargetControl = P_TITLE
            .MaximiseOnDoubleClick = False
        End With
        Dim Dr2 As New DragControl : With Dr2
            .TargetControl = L_apptitle
            .MaximiseOnDoubleClick = False
        End With
    End Sub

    ''' <summary>
    ''' Only reacts to the box becoming ticked; unticking leaves the shortened text as it is.
    ''' </summary>
    Private Async Sub CB_Shorten_CheckedChanged(sender As Object) Handles CB_Shorten.CheckedChanged
        If CB_Shorten.Checked = True Then

            Dim Lines As New List(Of String)
            For Each Line In T_UrlsLines.Lines
                If Line.Trim() <> String.Empty Then
                    Dim FileName As String = LineFilename(Line)
                    ' Removes the name suffix, so "a*b*c.txt" leaves the link "a*b".
                    Dim Link As String = Line.Replace($"*{FileName}", "")

                    Dim ShortLink As String = Await POST_Create_ShortLink(Link)

                    If LineHaveFileName(Line) Then
                        Line = $"{ShortLink}*{FileName}"
                    Else
                        Line = ShortLink
                    End If

                    Lines.Add(Line)
                End If
            Next
            ' Blank lines were skipped above, so they drop out of the rebuilt text.
            T_UrlsLines.Text = String.Join(vbNewLine, Lines)
        End If
    End Sub
    Public Class JSONbitly
        Public Property StatusCode As String
        Public Property StatusTxt As String
        Public Property Data As JSONbitlyData
    End Class
    Public Class JSONbitlyData
        Public Property Url As String
        Public Property Hash As String
        Public Property GlobalHash As String
        Public Property LongUrl As String
        Public Property NewHash As String
    End Class

    ' https://dev.bitly.com/
    ' https://dev.bitly.com/v4_documentation.html#operation/createBitlink


    Private Shared Async Function POST_Create_ShortLink(ByVal Link As String) As Task(Of String)
        Dim BitlyApiKey As String = "YOUR_BITLY_ACCESS_TOKEN"

        ' SHORTENER_URL names the shortening service's address; the default is the public one.
        Dim URL = $"{If(Environment.GetEnvironmentVariable("SHORTENER_URL"), "https://api-ssl.bitly.com")}/v3/shorten?access_token={BitlyApiKey}&longUrl={Link}&format=txt"
        Dim LinkR As String
        Dim PostValues As String = ""
        Dim encoding As UTF8Encoding = New UTF8Encoding()
        Dim byte1 As Byte() = encoding.GetBytes(PostValues)

        Dim req = CType(HttpWebRequest.Create(URL), HttpWebRequest)

        req.Method = "POST"
        req.ContentType = "application/x-www-form-urlencoded"
        req.ContentLength = byte1.Length

        Using stream = req.GetRequestStream()
            stream.Write(byte1, 0, byte1.Length)
        End Using

        ' This blocks until the response arrives; the awaited Task.Run at the end only wraps text
        ' that has already been read.
        Dim resp = CType(req.GetResponse(), HttpWebResponse)
        Using sw As New IO.StreamReader(resp.GetResponseStream())
            LinkR = sw.ReadToEnd()

        End Using

        Return Await Task(Of String).Run(Function() LinkR)
    End Function

    ''' <summary>The file name of a "url*name" line; empty when the line names none.</summary>
    Private Shared Function LineFilename(Line As String) As String
        ' Only the text after the last asterisk counts, so "a*b*c.txt" gives "c.txt", and a
        ' trailing asterisk gives an empty name.
        Return If(Line.Contains("*"), Line.Substring(Line.LastIndexOf("*"c) + 1), String.Empty)
    End Function

    Private Shared Function LineHaveFileName(Line As String) As Boolean
        Return LineFilename(Line) <> String.Empty
    End Function

End Class
