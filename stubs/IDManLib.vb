' Stand-in for the download manager's link transmitter (IDManLib). The program itself can't be had:
' each link handed to it is appended, with its file name, to a text file, idm-links.txt in the
' folder named by IDM_LINKS_DIR, else beside the program.
Namespace IDManLib
    Public Class CIDMLinkTransmitterClass
        Public Shared ReadOnly Property LinksFile As String
            Get
                Return IO.Path.Combine(If(Environment.GetEnvironmentVariable("IDM_LINKS_DIR"), AppDomain.CurrentDomain.BaseDirectory), "idm-links.txt")
            End Get
        End Property

        Public Sub SendLinkToIDM(Url As String, Referer As String, Cookies As String, Data As String, User As String, Password As String, LocalPath As String, LocalFileName As String, Flags As Integer)
            IO.File.AppendAllText(LinksFile, String.Format("{0}{1}{2}{3}", Url, vbTab, LocalFileName, Environment.NewLine))
        End Sub
    End Class
End Namespace
