Namespace My.Resources

    ''' <summary>The program's images, read from My\Resources.resx.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources
        Private ReadOnly Manager As New Global.System.Resources.ResourceManager("YandexDiskClient.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property ResourceManager As Global.System.Resources.ResourceManager
            Get
                Return Manager
            End Get
        End Property

        Friend ReadOnly Property Delete_16 As Bitmap
            Get
                Return CType(Manager.GetObject("Delete_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EmptyPng As Bitmap
            Get
                Return CType(Manager.GetObject("EmptyPng"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Folder_Yellow As Bitmap
            Get
                Return CType(Manager.GetObject("Folder_Yellow"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Opations16 As Bitmap
            Get
                Return CType(Manager.GetObject("Opations16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property User_16 As Bitmap
            Get
                Return CType(Manager.GetObject("User_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property basket_16 As Bitmap
            Get
                Return CType(Manager.GetObject("basket_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property cancel_16 As Bitmap
            Get
                Return CType(Manager.GetObject("cancel_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property copy_161 As Bitmap
            Get
                Return CType(Manager.GetObject("copy_161"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property cut_16 As Bitmap
            Get
                Return CType(Manager.GetObject("cut_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property deletcheckd_16 As Bitmap
            Get
                Return CType(Manager.GetObject("deletcheckd_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property delete_13 As Bitmap
            Get
                Return CType(Manager.GetObject("delete_13"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property document16 As Bitmap
            Get
                Return CType(Manager.GetObject("document16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property downloading_16 As Bitmap
            Get
                Return CType(Manager.GetObject("downloading_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property downloading_updates_16 As Bitmap
            Get
                Return CType(Manager.GetObject("downloading_updates_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property enter_16 As Bitmap
            Get
                Return CType(Manager.GetObject("enter_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property excel_16 As Bitmap
            Get
                Return CType(Manager.GetObject("excel_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property export_16 As Bitmap
            Get
                Return CType(Manager.GetObject("export_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property fileW_16 As Bitmap
            Get
                Return CType(Manager.GetObject("fileW_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property file_16 As Bitmap
            Get
                Return CType(Manager.GetObject("file_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property file_unknown_64 As Bitmap
            Get
                Return CType(Manager.GetObject("file_unknown_64"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property folder16 As Bitmap
            Get
                Return CType(Manager.GetObject("folder16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property folderW_16 As Bitmap
            Get
                Return CType(Manager.GetObject("folderW_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property folder_16 As Bitmap
            Get
                Return CType(Manager.GetObject("folder_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property foldertree_16 As Bitmap
            Get
                Return CType(Manager.GetObject("foldertree_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property forwardbutton_16 As Bitmap
            Get
                Return CType(Manager.GetObject("forwardbutton_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property help_16 As Bitmap
            Get
                Return CType(Manager.GetObject("help_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property homepage_16 As Bitmap
            Get
                Return CType(Manager.GetObject("homepage_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property image_128 As Bitmap
            Get
                Return CType(Manager.GetObject("image_128"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property linking_16 As Bitmap
            Get
                Return CType(Manager.GetObject("linking_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_copy_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_copy_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_delete_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_delete_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_download_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_download_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_login_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_login_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_move_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_move_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_rename_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_rename_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_send_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_send_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_share_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_share_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_unknown_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_unknown_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_unshare_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_unshare_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property log_upload_16 As Bitmap
            Get
                Return CType(Manager.GetObject("log_upload_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ok_16 As Bitmap
            Get
                Return CType(Manager.GetObject("ok_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property openedFolder_16 As Bitmap
            Get
                Return CType(Manager.GetObject("openedFolder_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property pulldown_16 As Bitmap
            Get
                Return CType(Manager.GetObject("pulldown_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property settings_16 As Bitmap
            Get
                Return CType(Manager.GetObject("settings_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property sortdown_16 As Bitmap
            Get
                Return CType(Manager.GetObject("sortdown_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property sync_20 As Bitmap
            Get
                Return CType(Manager.GetObject("sync_20"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property synchronize_16 As Bitmap
            Get
                Return CType(Manager.GetObject("synchronize_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property systemtask_16 As Bitmap
            Get
                Return CType(Manager.GetObject("systemtask_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property thumbsup_16 As Bitmap
            Get
                Return CType(Manager.GetObject("thumbsup_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property todo_16 As Bitmap
            Get
                Return CType(Manager.GetObject("todo_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property txt_16 As Bitmap
            Get
                Return CType(Manager.GetObject("txt_16"), Bitmap)
            End Get
        End Property
        Friend ReadOnly Property uploadtothecloud_16 As Bitmap
            Get
                Return CType(Manager.GetObject("uploadtothecloud_16"), Bitmap)
            End Get
        End Property
    End Module
End Namespace
