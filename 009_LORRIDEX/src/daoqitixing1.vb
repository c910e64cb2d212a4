''' <summary>
''' MK's expiry reminder (MK.daoqi1): the tishikuang dialog, whose text MK sets through Label.
''' </summary>
Public Class daoqitixing1
    Inherits tishikuang

    Public ReadOnly Property Label() As Label
        Get
            Return Label1
        End Get
    End Property
End Class
