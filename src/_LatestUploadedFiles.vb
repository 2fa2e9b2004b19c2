' A window that lists the files most recently uploaded to the disk service. Clicking the limit
' button parses the count, fetches that many latest uploads while the fetch reports progress to
' the bar, then adds one grid row per item with an icon, name, type description, size and path. On
' load the window takes the main form's icon, and its title panel and title label are set up to
' drag it.
Imports YandexDiskSDK.JSON
Imports System.IO
Imports System.Drawing.Imaging
Imports YandexDiskSDK

Public Class _LatestUploadedFiles


    Private Async Sub T_limit_BTNButtonClicked(sender As Object, e As EventArgs) Handles T_limit.BTNButtonClicked
        ' Empty or non-numeric text lists nothing.
        Dim limit As Integer
        If Not Integer.TryParse(T_limit.Text, limit) Then Exit Sub
        ' During the fetch, each progress report sets the bar to its percentage.
        Dim r = Await MainForm.ydx.LatestUploadedFilesAsync(limit, New Progress(Of ReportStatus)(Sub(ReportClass) ProgressBar1.Value = CInt(ReportClass.ProgressPercentage)))

        ProgressBar1.Value = 0
        For Each itm In r.items
            ' Each item adds 100/count to the bar, e.g. 3 items give 33, 66, 99. A list with no
            ' items skips the loop, so there is no division by zero.
            ProgressBar1.Value += (100 / r.items.Count)
            Await Task.Delay(50)
            Await CreteRow(itm)
        Next

        ' Sets the bar to 100 because the rounded steps can stop short of it.
        ProgressBar1.Value = 100
    End Sub
    Public Async Function CreteRow(itm As JSON_Item) As Task(Of DataGridViewRow)

        ' Items of any other type get no row.
        Select Case itm.type
            Case "dir", "file", "symlink", "unknown"

                With DataGridView1
                    .Rows.Add()

                    Dim bmp As Bitmap

                    ' A folder gets the folder type; anything else is looked up by its file
                    ' extension.
                    Dim info = If(itm.type = "dir",
                         YClient.GetMime_TypeByID(Mime_Type.FOLDER),
                         YClient.GetMime_TypeByExt(GetExt(itm.name)))

                    Try
                        bmp = Bitmap.FromStream(New IO.MemoryStream(Convert.FromBase64String(info.Base64Image)))

                    Catch ex As Exception
                        ' If the Base64 data cannot be decoded or read as an image, the row shows
                        ' the unknown-file icon.
                        bmp = My.Resources.file_unknown_64
                    End Try
                    ' Rows.Count - 1 addresses the row that was just added.
                    .Item(Col_Icon.Index, .Rows.Count - 1).Value = bmp
                    .Item(Col_Name.Index, .Rows.Count - 1).Value = itm.name
                    .Item(Col_Type.Index, .Rows.Count - 1).Value = info.Description
                    .Item(Col_Size.Index, .Rows.Count - 1).Value = itm.sizeB
                    .Item(Col_Path.Index, .Rows.Count - 1).Value = FilterPath(itm.path)
                    ' The cell shows the shortened path, but its Tag keeps the full path with the
                    ' prefix.
                    .Item(Col_Path.Index, .Rows.Count - 1).Tag = itm.path
                End With

        End Select


    End Function


    ''' <summary>The extension of a file name, with its dot.</summary>
    Private Shared Function GetExt(Name As String) As String
        Return Path.GetExtension(Name)
    End Function

    ''' <summary>The path as the user reads it, without the service's "disk:" prefix.</summary>
    Private Shared Function FilterPath(ItemPath As String) As String
        Return ItemPath.Replace("disk:", String.Empty)
    End Function

    Public Function ImageToByteArray(ByVal imageIn As System.Drawing.Image) As Byte()
        Using ms = New MemoryStream()
            ' Saves the image in its own original format.
            imageIn.Save(ms, imageIn.RawFormat)
            Return ms.ToArray()
        End Using
    End Function


    Private Sub _LatestUploadedFiles_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = MainForm.Icon

        Dim w As New DragControl
        w.TargetControl = P_TITLE
        w.MaximiseOnDoubleClick = False

        ' Reuses the variable for a second drag helper, this one on the title label.
        w = New DragControl
        w.TargetControl = L_apptitle
        w.MaximiseOnDoubleClick = False

    End Sub


End Class
