<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class _RemoteUploadStatus
    Inherits System.Windows.Forms.Form

End Class
