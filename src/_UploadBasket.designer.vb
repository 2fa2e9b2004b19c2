<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _UploadBasket
    Inherits System.Windows.Forms.Form

End Class
