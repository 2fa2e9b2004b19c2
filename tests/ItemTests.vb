Imports System.IO
Imports YandexDiskClient

''' <summary>
''' Each test starts from a fresh account and a newly signed-in main window, built by the
''' SignedInTests constructor. Disk and trash changes from one test therefore never reach another,
''' and the harness assembly turns off parallel runs.
''' </summary>
Public Class ItemTests
    Inherits SignedInTests

    <Fact>
    Public Sub CreateFolderWithDefaultAndTypedName()
        Dim Docs = NodeNamed(Form, "Docs")
        ' Docs is opened and stays selected, so the first new folder is expected inside Docs, both
        ' on disk and among Docs' child nodes.
        DoubleClick(Form, Docs)
        Dim DefaultName As String = Nothing
        ' The dialog is answered from a timer while its modal loop runs. The suggested name is
        ' read and then accepted unchanged by Button1.
        Answer(Of _CreateNewFolder)(Sub(D)
                                        DefaultName = D.T_NewFolderName.Text
                                        D.Button1.PerformClick()
                                    End Sub)
        Form.MB_CreateNewFolder.PerformClick()
        Idle(Form)
        ' Only the length of the suggested name is fixed (six characters), not its content.
        Assert.Equal(6, DefaultName.Length)
        Assert.True(Directory.Exists(Disk("Docs", DefaultName)))
        Assert.NotNull(NodeNamed(Form, DefaultName, Docs))

        ' Selecting Home makes the second folder a top-level one, which is where NodeNamed looks
        ' when no parent is given.
        Pick(Form.GrandRoot)
        Answer(Of _CreateNewFolder)(Sub(D)
                                        D.T_NewFolderName.Text = "Typed"
                                        D.Button1.PerformClick()
                                    End Sub)
        Form.MB_CreateNewFolder.PerformClick()
        Idle(Form)
        Assert.NotNull(NodeNamed(Form, "Typed"))
        ' MakeAccount deleted Log.db, so any CreateFolder entry found here was written during this
        ' test.
        Assert.Contains(LogEntries(), Function(E) E.Task = LoggingTable.LoggingEnum.CreateFolder AndAlso E.Description.Contains("Typed"))
    End Sub

    <Fact>
    Public Sub RenameKeepsFileExtensionAndRenamesFolder()
        Pick(NodeNamed(Form, "readme.txt"))
        Dim Ext As String = Nothing
        ' An assertion that fails inside an answer is caught by Answer, which stores it in
        ' AnswerError and closes the dialog. The WaitUntil inside the following Idle then throws
        ' it on.
        Answer(Of _Rename)(Sub(D)
                               Ext = D.T_Ext.Text
                               Assert.Equal("readme", D.T_FileName.Text)
                               D.T_FileName.Text = "notes"
                               D.B_OK.PerformClick()
                           End Sub)
        Form.MB_Rename.PerformClick()
        Idle(Form)
        ' For a file, the dialog splits "readme.txt" into the name box "readme" and the extension
        ' ".txt". Typing "notes" therefore yields notes.txt on disk.
        Assert.Equal(".txt", Ext)
        Assert.True(File.Exists(Disk("notes.txt")))
        Assert.NotNull(NodeNamed(Form, "notes.txt"))

        Pick(NodeNamed(Form, "Docs"))
        Answer(Of _Rename)(Sub(D)
                               ' For a folder, the whole name appears in the name box. Renaming it
                               ' carries its contents along, which is why Papers/Inner is checked
                               ' afterwards.
                               Assert.Equal("Docs", D.T_FileName.Text)
                               D.T_FileName.Text = "Papers"
                               D.B_OK.PerformClick()
                           End Sub)
        Form.MB_Rename.PerformClick()
        Idle(Form)
        Assert.True(Directory.Exists(Disk("Papers", "Inner")))
        Assert.NotNull(NodeNamed(Form, "Papers"))
        Assert.Contains(LogEntries(), Function(E) E.Task = LoggingTable.LoggingEnum.Rename AndAlso E.Description.Contains("Papers"))
    End Sub

    <Fact>
    Public Sub DeleteAsksThenTrashesSelectedOrChecked()
        Pick(NodeNamed(Form, "readme.txt"))
        ' Answering No leaves the file where it is.
        Messages(DialogResult.No)
        Form.MB_Delete.PerformClick()
        Idle(Form)
        Assert.True(File.Exists(Disk("readme.txt")))

        Messages(DialogResult.Yes)
        Form.MB_Delete.PerformClick()
        Idle(Form)
        Assert.False(File.Exists(Disk("readme.txt")))
        Assert.True(File.Exists(Path.Combine(DiskRoot, Login, "trash", "readme.txt")))
        Assert.Null(NodeNamed(Form, "readme.txt"))

        Dim Docs = NodeNamed(Form, "Docs")
        DoubleClick(Form, Docs)
        ' Checked items from two levels are mixed. Inner sits inside Docs, which is collapsed
        ' again, so a checked item that is not currently shown must still be deleted.
        NodeNamed(Form, "Inner", Docs).Checked = True
        Docs.Collapse()
        NodeNamed(Form, "photo.png").Checked = True
        NodeNamed(Form, "Many").Checked = True
        Messages(DialogResult.Yes)
        Form.DeleteAllCheckedItems.PerformClick()
        Idle(Form)
        Assert.False(Directory.Exists(Disk("Docs", "Inner")))
        Assert.False(Directory.Exists(Disk("Many")))
        Assert.False(File.Exists(Disk("photo.png")))
        ' Home began with Docs, Many, readme.txt and photo.png. readme.txt went to trash above,
        ' and Many and photo.png are deleted here, so only Docs should remain.
        Assert.Equal({"Docs"}, Form.GrandRoot.Nodes.Cast(Of CustomsItemNode).Select(Function(N) N._Name).ToArray())
    End Sub

    ''' <summary>Answers the _Move window: picks the folder Target under Home, types new names (without the extension, which the cell hides while edited; "" leaves a name as it is), sets Overwrite, starts.</summary>
    Private Sub AnswerMove(Target As String, Overwrite As Boolean, ParamArray NewNames As String())
        Answer(Of _Move)(Sub(D)
                             ' The folder tree fills in after the window opens. The answer
                             ' therefore waits until Home and its children are present, and Target
                             ' is searched only among Home's direct children.
                             WaitUntil(Function() D.VistaTreeView1.Nodes.Count > 0 AndAlso D.VistaTreeView1.Nodes(0).Nodes.Count > 0)
                             D.VistaTreeView1.SelectedNode = D.VistaTreeView1.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(N) N.Text = Target)
                             ' Setting SelectedNode raises no mouse events, so the mouse-up that a
                             ' real click would end with is raised as well.
                             Raise(D.VistaTreeView1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                             For i = 0 To NewNames.Length - 1
                                 ' Row i of the grid receives NewNames(i). EndEdit commits
                                 ' whatever the cell holds, so "" keeps the row's own name.
                                 D.DataGridView1.CurrentCell = D.DataGridView1.Rows(i).Cells("Col_NewNam")
                                 D.DataGridView1.BeginEdit(True)
                                 If NewNames(i) <> "" Then D.DataGridView1.EditingControl.Text = NewNames(i)
                                 D.DataGridView1.EndEdit()
                             Next
                             D.CB_Overwrite.Checked = Overwrite
                             D.B_Start.PerformClick()
                         End Sub)
    End Sub

    <Fact>
    Public Sub CopyAndMoveIntoAnotherFolder()
        Dim Docs = NodeNamed(Form, "Docs")
        DoubleClick(Form, Docs)
        Pick(NodeNamed(Form, "readme.txt"))
        AnswerMove("Docs", False, "copy.txt")
        Form.MB_Copy.PerformClick()
        Idle(Form)
        ' "copy.txt" was typed while the cell hid the ".txt" extension, so the copy is named
        ' copy.txt.txt. The source file stays in place, because this is a copy.
        Assert.Equal("hello", File.ReadAllText(Disk("Docs", "copy.txt.txt")))
        Assert.True(File.Exists(Disk("readme.txt")))
        Pick(NodeNamed(Form, "copy.txt.txt", Docs))
        ' An empty new name copies copy.txt.txt into Many under its current name.
        AnswerMove("Many", False, "")
        Form.MB_Copy.PerformClick()
        Idle(Form)
        Assert.True(File.Exists(Disk("Many", "copy.txt.txt")))

        NodeNamed(Form, "readme.txt").Checked = True
        NodeNamed(Form, "photo.png").Checked = True

        ' No new names are given, so both checked items keep their names when moved into Docs.
        AnswerMove("Docs", False)
        Form.MoveAllCheckedItems.PerformClick()
        Idle(Form)
        Assert.True(File.Exists(Disk("Docs", "readme.txt")))
        Assert.True(File.Exists(Disk("Docs", "photo.png")))
        Assert.Null(NodeNamed(Form, "readme.txt"))
        Assert.NotNull(NodeNamed(Form, "photo.png", Docs))
        ' Exactly two Move entries are expected, one for each moved item. The two earlier copies
        ' must not add Move entries.
        Assert.Equal(2, LogEntries().Where(Function(E) E.Task = LoggingTable.LoggingEnum.Move).Count())
    End Sub

    <Fact>
    Public Sub CopyOntoExistingNameWithoutOverwriteShowsError()
        ' This creates a name clash in Docs. The assertion at the end shows that the existing
        ' file's content survives the failed copy.
        File.WriteAllText(Disk("Docs", "readme.txt"), "other")
        Pick(NodeNamed(Form, "readme.txt"))
        ' Messages is set up before the click so that the error box's text is captured and
        ' answered with OK.
        Dim Seen = Messages()
        AnswerMove("Docs", False)
        Form.MB_Copy.PerformClick()
        WaitUntil(Function() Seen.Count > 0)
        Assert.Contains("already exists", Seen(0))
        Assert.Equal("other", File.ReadAllText(Disk("Docs", "readme.txt")))
    End Sub

    <Fact>
    Public Sub CheckChildNodesTogglesAndExportsCheckedItems()
        Dim Many = NodeNamed(Form, "Many")
        DoubleClick(Form, Many)
        Pick(Many)
        ' Pressing this with Many selected checks all of Many's children. The second press near
        ' the end unchecks them all.
        Form.MB_CheckChildNodes.PerformClick()
        Assert.True(Many.Nodes.Cast(Of CustomsItemNode).All(Function(N) N.Checked))
        Dim Txt = Path.Combine(Path.GetTempPath(), "ydc-export.txt")
        Dim Xlsx = Path.Combine(Path.GetTempPath(), "ydc-export.xlsx")
        File.Delete(Txt)
        File.Delete(Xlsx)
        AnswerFileDialog("Save Text File", Txt)
        Form.TxtToolStripMenuItem1.PerformClick()
        Dim Lines = File.ReadAllLines(Txt)
        ' Only 20 of Many's 25 files are expected. The harness made Many larger than the listing
        ' limit, so only that many children were listed and checked.
        Assert.Equal(20, Lines.Length)
        ' f01.txt holds a single "x", so its size reads "1 B". The date must match the node's
        ' modified date exactly.
        Assert.Equal("f01.txt,1 B," & NodeNamed(Form, "f01.txt", Many)._ModifiedDate, Lines(0))
        ' The first Excel export is given the name without its extension. The second, to the full
        ' name, must raise exactly one question that mentions overwriting, which Messages answers
        ' with OK.
        AnswerFileDialog("Save Excel File", Path.ChangeExtension(Xlsx, Nothing))
        Form.ExcelToolStripMenuItem1.PerformClick()
        Dim Asked = Messages()
        AnswerFileDialog("Save Excel File", Xlsx)
        Form.ExcelToolStripMenuItem1.PerformClick()
        Assert.Contains("overwrite", Asked.Single())
        Using Package As New OfficeOpenXml.ExcelPackage(New FileInfo(Xlsx))
            Dim Sheet = Package.Workbook.Worksheets(1)
            Assert.Equal(20, Sheet.Dimension.Rows)
            Assert.Equal("f01.txt", Sheet.Cells(1, 1).Text)
        End Using
        Assert.Equal("20 items successfully exported", Form.L_status.Text)

        Form.MB_CheckChildNodes.PerformClick()
        Assert.True(Many.Nodes.Cast(Of CustomsItemNode).All(Function(N) Not N.Checked))
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Dim Seen = Messages()
        Form.B_About.PerformClick()
        Assert.Matches("^YandexDiskClient \d+\.\d+", Seen.Single())
    End Sub
End Class
