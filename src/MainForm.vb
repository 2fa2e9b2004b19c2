' Designer half of the main window: the constructor creates the root node held in GrandRoot before
' InitializeComponent builds the controls, and Dispose releases the designer component container
' before the base form is disposed. Most of the rest declares the menu items, toolstrip buttons,
' labels, panels and property grid that InitializeComponent creates and wires through WithEvents.
' Two plain fields close the class: a list of image extensions and a progress reporter that routes
' upload status to ReportUPProgressChange.
Imports System.Runtime.CompilerServices
Imports YandexDiskClient.API
Imports System.ComponentModel
Imports YandexDiskSDK
Imports System.Net.Http
Imports WinControls.ListView
Imports YandexDiskClient.Code
Imports ISTransitions
Imports System.Drawing.Drawing2D
Imports ISTransitions.Effects
Imports System.Xml.Serialization
Imports DeQmaTeck

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' GrandRoot is set before InitializeComponent, so it already holds a node while the
        ' controls are built and may raise events.
        GrandRoot = New CustomsItemNode
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' When called from finalization, disposing is False, so only the base form's cleanup
            ' runs and the component container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MB_GetAccountSharedLinks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB_SharedFolderExplorer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents L_FileCount As Label
    Friend WithEvents L_FoldersCount As Label
    Friend WithEvents RecentlyUploadedFilesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents B_close As CloseBtn
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents SendToToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents MB_Dropbox As ToolStripMenuItem
    Friend WithEvents MB_PCloud As ToolStripMenuItem
    Friend WithEvents MB_Fembed As ToolStripMenuItem
    Friend WithEvents B_SendToIDM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrumbEX1 As ToolStripCrumbEX
    Friend WithEvents B_LoadMore As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents B_SendToDailymotion As ToolStripMenuItem
    Friend WithEvents TSB_Log As ToolStripButton
    Friend WithEvents L_UsageResult As ToolStripButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ToolStrip_Checked As ToolStrip
    Friend WithEvents CopyAllCheckedItems As ToolStripButton
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents MoveAllCheckedItems As ToolStripButton
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents DeleteAllCheckedItems As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ExportCheckedItemsToolStripMenuItem1 As ToolStripDropDownButton
    Friend WithEvents ExcelToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TxtToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MB_UploadCompressedFile As ToolStripMenuItem
    Friend WithEvents B_ShowAsyncTasksStatus As ToolStripButton
    Friend WithEvents TSDDB_ExportTo As ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents GroupBoxWithTitle1 As GroupBoxWithTitle
    Friend WithEvents PropertyGridEx1 As PropertyGrid
    Friend WithEvents P_Properties As Panel
    Friend WithEvents GroupBoxWithTitle2 As GroupBoxWithTitle
    Friend WithEvents CB_ShowPreview As FlatToggle
    Friend WithEvents MB_SharePublic As ToolStripMenuItem
    Friend WithEvents MB_UnShare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents B_About As ToolStripButton

    ''' <summary>
    ''' Entries are lowercase and include the leading dot, so a lookup matches only an extension in
    ''' that exact form, such as ".png" but not "PNG" or "png".
    ''' </summary>
    Dim ListOfImgExt As New List(Of String) From {".jpg", ".jpeg", ".bmp", ".png", ".tiff", ".tif", ".gif"}
    ''' <summary>
    ''' Progress(Of T) captures the synchronization context current when the form is constructed, so
    ''' each reported ReportStatus is posted back to that thread before ReportUPProgressChange
    ''' handles it.
    ''' </summary>
    Dim UPprog_ReportCls As New Progress(Of ReportStatus)(AddressOf ReportUPProgressChange)
End Class
