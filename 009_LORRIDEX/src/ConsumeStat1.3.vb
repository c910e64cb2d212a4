Partial Public Class ConsumeStat1
    Inherits System.Windows.Forms.Form

End Class
