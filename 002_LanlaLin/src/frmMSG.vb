Public Class frmMSG
    Inherits System.Windows.Forms.Form
End Class
