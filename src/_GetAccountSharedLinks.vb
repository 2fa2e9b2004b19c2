' Lists all resources from the disk client on load, keeps the ones that have a public URL, and
' fills a three-column grid with their name, type and link. The two export handlers read the grid
' back rather than the disk: one writes the rows as an xlsx worksheet, the other as
' comma-separated lines in a text file. The grid is the only state the handlers share, so each
' export reflects whatever the load step put there.
Imports OfficeOpenXml
Imports System.IO
Imports System.Net.Http
Imports DeQma.FileFolderDialogs
Imports YandexDiskSDK
Imports Newtonsoft.Json

Public Class _GetAccountSharedLinks

    ''' <summary>
    ''' The progress indicator runs and the label reads "checking ..." until the listing and grid
    ''' filling finish. Then the label shows the final row count.
    ''' </summary>
    Private Async Sub _GetAccountSharedLinks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        L_status.Text = "checking ..."
        ProgressIndicator1.Start()
        ProgressIndicator1.Top = L_status.Top - 6
        Dim Arr_ As List(Of Diskinfos) = Nothing
        Dim client = MainForm.ydx
            Dim result = Await client.ListAllResources()
            If result IsNot Nothing Then
                ' Resources whose publicurl is null or empty are dropped, so only published items
                ' reach the grid. For example, five resources with two published give two rows.
                Arr_ = (From item As Diskinfos In result
                        Select item Where Not String.IsNullOrEmpty(item.publicurl)).ToList()
            End If

        If Arr_ IsNot Nothing Then
            For Each Rsl In Arr_
                ' Raising RowCount by one and taking the last row appends a blank row, which is
                ' then filled by column name.
                DataGridView1.RowCount += 1
                Dim row = DataGridView1.Rows(DataGridView1.RowCount - 1)
                row.Cells("Col_Name").Value = Rsl.name
                row.Cells("Col_Type").Value = Rsl.type
                row.Cells("Col_Url").Value = Rsl.publicurl
            Next
        End If

        ProgressIndicator1.Stop()
        L_status.Text = String.Format("{0} items", DataGridView1.RowCount)
    End Sub

    Private Sub B_ExportToExecl_Click(sender As Object, e As EventArgs) Handles B_ExportToExecl.Click
        ProgressIndicator1.Start()
        Dim sfd As New VistaSaveFileDialog
        sfd.Filter = "Excel 2007+|*.xlsx"
        sfd.Title = "Save Excel File"
        sfd.AddExtension = True
        sfd.FilterIndex = 0
        sfd.SupportMultiDottedExtensions = False
        sfd.DefaultExt = ".xlsx"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfd.FileName) Then
            ' Cell values are captured in grid order before the file is touched, one three-element
            ' string array per row.
            Dim Dr As List(Of String()) = DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(Row) New String() {Row.Cells("Col_Name").Value, Row.Cells("Col_Type").Value, Row.Cells("Col_Url").Value}).ToList()
            ' The target is removed first so the package starts from a fresh workbook instead of
            ' loading the old file's sheets.
            File.Delete(sfd.FileName)
            Dim existingFile As New FileInfo(sfd.FileName)
            Using pck As ExcelPackage = New ExcelPackage(existingFile)
                Dim simpleSheet As ExcelWorksheet = pck.Workbook.Worksheets.Add("Uptobox_Sheet")
                ' LoadFromArrays writes each array as one row starting at A1, with no header row.
                simpleSheet.Cells.LoadFromArrays(Dr)
                pck.Save()
            End Using
            L_status.Text = String.Format("{0} items successfully exported", Dr.Count)
        End If
        ProgressIndicator1.Stop()

    End Sub

    Private Sub B_ExportToTxt_Click(sender As Object, e As EventArgs) Handles B_ExportToTxt.Click
        Dim sfd As New VistaSaveFileDialog
        sfd.Filter = "Text File (.txt) | *.txt"
        sfd.Title = "Save Text File"
        sfd.AddExtension = True
        If sfd.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfd.FileName) Then
            Using GRAB As New System.IO.StreamWriter(sfd.FileName)
                Dim Cnt As Integer = 0
                For Each item As DataGridViewRow In DataGridView1.Rows
                    ' Values are written as they are, separated by commas, one line per grid row.
                    GRAB.WriteLine("{0},{1},{2}", item.Cells("Col_Name").Value, item.Cells("Col_Type").Value, item.Cells("Col_Url").Value)
                    Cnt += 1
                    ' The label shows a running count against the total, e.g. "3/10 items
                    ' successfully exported".
                    L_status.Text = String.Format("{0}/{1} items successfully exported", Cnt, DataGridView1.Rows.Count)
                Next
            End Using

        End If
    End Sub

    'http://stackoverflow.com/questions/16587072/append-current-row-without-new-row-only-edit-current-row

    'http://stackoverflow.com/questions/2195224/datagridview-world-most-easy-way-to-add-new-row-and-fill-it
End Class
