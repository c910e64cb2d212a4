' The panels that 002's MenuClick creates by name (LORRIDEX.AddMember, MemberReservation, Calendar)
' for the screens that exist only as Form twins (AddMember1, MemberReservation1, Calendar1): each
' shows its Form inside itself, as a child window, so MainPanel can dock it like the other panels.
Public Class FormPanel(Of T As {Form, New})
    Inherits UserControl
    Public ReadOnly Twin As New T

    Public Sub New()
        Twin.TopLevel = False
        Twin.Dock = DockStyle.Fill
        ' The Form's close pictures (PictureBox4 and its hover copy PictureBox5): the panel stays
        ' until another screen replaces it.
        Twin.Controls("PictureBox4").Visible = False
        Twin.Controls("PictureBox5").Visible = False
        Controls.Add(Twin)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Twin.Show()
    End Sub
End Class

Public Class AddMember
    Inherits FormPanel(Of AddMember1)
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Twin.caozuoyuan(Tag("ADMIN_ID"))
        MyBase.OnLoad(e)
    End Sub
End Class

Public Class MemberReservation
    Inherits FormPanel(Of MemberReservation1)
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Twin.caozuoyuan(Tag("ADMIN_ID"))
        MyBase.OnLoad(e)
    End Sub
End Class

Public Class Calendar
    Inherits FormPanel(Of Calendar1)
End Class
