' Registers customer return visits for a chosen member and opens that member's detail views.
' Picking a member in the xuanzehuiyuan dialog raises an event that fills the member fields,
' including the hidden ID that saving and the history view require. On load the form fades in and
' fills the staff list and default selections. It also sets the operator box from caozuoyuan1, so
' caozuoyuan must be called before the form loads. Saving is enabled only when the KEHUHUIFANG
' permission check passes, and it builds one Hashtable of columns for mydb and then MK.AddSQL.
Partial Public Class CRM1
    ''' <summary>
    ''' Table helper bound to the Customers_New table over the shared MK connection; ButtonX1_Click
    ''' hands it the visit record.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Customers_New")
    ''' <summary>
    ''' Kept for the form's life and declared WithEvents so its xuanzehuiyuan event can fill the
    ''' member fields whenever the dialog raises it.
    ''' </summary>
    Private WithEvents xuanzehuiyuan1 As New xuanzehuiyuan
    ''' <summary>
    ''' Operator name, empty until caozuoyuan is called; it is read on load and when opening the
    ''' history view.
    ''' </summary>
    Dim caozuoyuan1 As String = ""

    Public Sub New()
        InitializeComponent()
        ' MouseDown has no Handles clause, so it is wired here; it starts a drag of the form.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        xuanzehuiyuan1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the chosen member into the form; ID receives MEMBER_ID1 converted to text, and the
    ''' save and history buttons test that field.
    ''' </summary>
    Private Sub xuanzehuiyuan1_xuanzehuiyuan1(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer, ByVal SEX As String, ByVal TEL As String, ByVal MOBILE_NO As String) Handles xuanzehuiyuan1.xuanzehuiyuan
        Me.MEMBER_NO.Text = memberno
        Me.MEMBER_NAME.Text = membername
        Me.TEL1.Text = TEL
        Me.TextBoxX5.Text = SEX
        Me.ID.Text = MEMBER_ID1
        Me.MOBILE_NO1.Text = MOBILE_NO
    End Sub

    Private Sub CRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '平滑过渡显示出来
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        ' The form is shown before huifang.Focus, because a control on a hidden form cannot take
        ' focus.
        Me.Show()
        huifang.Focus()
        ' Fills renyuan with staff items whose tags hold GUIDE_ID, which the save reads.
        Call MK.Load_Shopping_GUIDE(renyuan)
        '设置默认
        If zhuangtai.Items.Count > 0 Then zhuangtai.SelectedIndex = 0
        If renwu.Items.Count > 0 Then renwu.SelectedIndex = 0
        HUIFANG_DATE.Value = Now
        ' The operator box (read on save) shows the operator handed over by caozuoyuan.
        TextBoxX4.Text = caozuoyuan1
        jieduanxuanxian()
    End Sub
    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' ID is filled only by the member dialog event, so an empty ID means no member was picked.
        If Me.ID.Text = "" Then
            MsgBox("    对不起，您没有选择会员！   ", MsgBoxStyle.Information + vbOKOnly, "操作错误")
            Exit Sub
        End If
        If Me.renyuan.SelectedItem Is Nothing Then
            MsgBox("    对不起，您没有选择人员！   ", MsgBoxStyle.Information + vbOKOnly, "操作错误")
            Exit Sub
        End If
        Dim ht As New Hashtable
        ' A blank or whitespace-only theme is stored as the placeholder <空>; otherwise the
        ' untrimmed text is kept.
        If huifang.Text.Trim = "" Then
            ht.Add("Theme", "<空>")
        Else
            ht.Add("Theme", huifang.Text)
        End If
        ht.Add("Member_ID", Me.ID.Text)
        ht.Add("Member_NAME", Me.MEMBER_NAME.Text)
        ht.Add("Mobile_Number", Me.MOBILE_NO1.Text)
        ht.Add("Type_Of_Task", Me.renwu.SelectedItem.ToString)
        ' Stores the staff member's GUIDE_ID from the item tag, not the displayed name.
        ht.Add("Staff", Me.renyuan.SelectedItem.tag("GUIDE_ID"))
        ' The visit time is saved as text in the current culture's date format.
        ht.Add("Revisiting_Time", Me.HUIFANG_DATE.Value.ToString)
        ht.Add("Detailed", Me.COMMENT.Text)
        ht.Add("Return_Visit_Results", Me.jieguo.Text)
        ht.Add("Status", Me.zhuangtai.SelectedItem.ToString)
        ht.Add("OPERATOR_ID", Me.TextBoxX4.Text)
        mydb.Add(ht)
        ' Customers_ID is added only after mydb.Add has been given the table, so the first write
        ' does not carry it. The lookup takes the newest row of Val(ID.Text), the numeric value of
        ' the hidden member id, which is the row just written.
        ht.Add("Customers_ID", MK.GetFeileValue("Customers_New", "Customers_ID", "Customers_ID=(SELECT MAX(Customers_ID) FROM Customers_New WHERE Member_ID=" & Val(Me.ID.Text) & ")"))
        MK.AddSQL("Customers_New", ht, "")
        MsgBox("    客户回访登记成功！   ", MsgBoxStyle.Information + vbOKOnly, "登记成功")

    End Sub
   
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' The trimmed ID and name and the operator are passed to CRMDetails before its modal
        ' display, and the form is disposed once closed.
        If Me.ID.Text.Trim <> "" Then
            Dim ID As String = Me.ID.Text.Trim
            Dim MEMBER_NAME As String = Me.MEMBER_NAME.Text.Trim
            Dim caozuoyuan As String = caozuoyuan1
            Dim detail As New CRMDetails
            detail.Memeber_ID(ID, MEMBER_NAME, caozuoyuan)
            detail.ShowDialog()
            detail.Dispose()
        Else
            MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information + vbOKOnly, "会员未选择")
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Try
            ' Tests MEMBER_NO but passes ID; both are set by the same dialog event. Any exception
            ' while loading or showing the details becomes an error box.
            If Me.MEMBER_NO.Text.Trim <> "" Then
                Dim ID As String = Me.ID.Text.Trim
                Dim Member As New MemberDetails
                Member.ShowMemeber(ID)
                Member.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information + vbOKOnly, "会员未选择")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + vbOKOnly, "错误")
        End Try
      
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades out over 100 ms with AW_HIDE before closing; both close pictures share this
        ' handler.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drag state: set on PictureBox1 MouseDown, cleared on MouseUp.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Win32 AnimateWindow: dwTime is in milliseconds and dwFlags combines the AW_ constants below.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oNewPosition As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Example: after a click at (10, 5), a pointer mapping to screen (300, 200) moves the
            ' form to x 290 and y 200 minus 5, CaptionHeight and BorderSize.Height; e.X and e.Y
            ' are PictureBox1 coordinates converted through the form's PointToScreen.
            oNewPosition.Offset(oPointClicked.X * -1, (oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight() + System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)
            Me.Location = oNewPosition
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Hovering either picture shows PictureBox5; it hides again only when the pointer leaves
        ' PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    ''' <summary>
    ''' Fades the form in by raising Opacity in 0.02 steps with 5 ms pauses, about 51 steps, and
    ''' DoEvents lets it repaint between them. The final assignment makes it fully opaque even when
    ''' accumulated rounding ends the loop just below 1.
    ''' </summary>
    Public Sub xiaogou()
        Dim c As Double = 0
        c = 0
        Do
            Me.Opacity = c
            Application.DoEvents()
            System.Threading.Thread.Sleep(5)
            c = c + 0.02
        Loop While c <= 1
        Me.Opacity = 1
    End Sub
    ''' <summary>
    ''' Enables ButtonX1 (save) and ButtonX2 and hides the tishi notice only when MK.gongnenquanxian
    ''' grants KEHUHUIFANG; otherwise the notice shows and both buttons are disabled.
    ''' </summary>
    Public Sub jieduanxuanxian()
        If MK.gongnenquanxian("KEHUHUIFANG") = True Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
        End If
      
    End Sub
End Class
