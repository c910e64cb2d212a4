' Converts a selected member's bonus points into card balance at the system's bonus-to-money
' ratio. Choosing a member in Consume_Search1 stores that row and enables the exchange button. The
' button then zeroes the bonus, credits the balance, logs the exchange through AddRecord and
' refreshes the search. The operator recorded in the log comes from caozuoyuan, so it must be set
' before an exchange.
Imports CallaFen.CallaFen
Public Class Integral1

    Declare Auto Function AnimateWindow Lib "user32" _
       (ByVal hwnd As IntPtr, ByVal dwTime As Integer, _
        ByVal dwFlags As Integer) As Boolean

    Const AW_HOR_POSITIVE = &H1
    Const AW_HOR_NEGATIVE = &H2
    Const AW_VER_POSITIVE = &H4
    Const AW_VER_NEGATIVE = &H8
    Const AW_CENTER = &H10
    Const AW_HIDE = &H10000
    Const AW_ACTIVATE = &H20000
    Const AW_SLIDE = &H40000
    Const AW_BLEND = &H80000

    ''' <summary>
    ''' Bound to the MEMBER table and used only in the non-cross-store branch of the exchange.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "MEMBER")
    Dim SysInfo As DataRow = MK.loadSysInfo()
    Dim CurrMember As DataRow 'Currently Selected Member

    ''' <summary>
    ''' Replaced by the type reported with each selection; the exchange and AddRecord compare it
    ''' with the cross-store value to choose where writes go.
    ''' </summary>
    Dim myMemberType As String = "本店会员"
    Dim myChargeCount As Hashtable

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here, while MouseMove and MouseUp use Handles; together the three let
        ' the borderless form be dragged by PictureBox1.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        Me.Show()
        ' The shared MK connection is opened here and closed again when the form is disposed.
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        Label7.Text = "1、每个积分可兑换金额：" & SysInfo("BONUSTOMONEY_RATIO") & "元"
    End Sub

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        CurrMember = Member
        ' The click handler reads CurrMember without a null check, so it relies on the button
        ' being enabled only once a member is stored.
        ButtonX1.Enabled = True

        MEMBER_NO.Text = CurrMember("MEMBER_NO")
        MEMBER_NAME.Text = CurrMember("MEMBER_NAME")
        BONUS.Text = CurrMember("BONUS")
        BALANCE.Text = CurrMember("BALANCE")
        myMemberType = MemberType
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If CurrMember("BONUS") = 0 Then
            MsgBox("   该会员没有可用积分！   ", MsgBoxStyle.Information, "积分兑换")
            Exit Sub
        End If
        ' BONUS.Text is multiplied through VB's implicit conversion; for example, 250 points at
        ' ratio 0.1 gives 25.00.
        If MsgBox("    确定要将积分兑换成卡内余额？     " & vbNewLine & vbNewLine & "    可兑换金额：" & Math.Round(CDbl(BONUS.Text * SysInfo("BONUSTOMONEY_RATIO")), 2) & "元   ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员管理") = MsgBoxResult.Yes Then

            Dim MyRow1 As New Hashtable
            MyRow1.Add("BONUS", 0)
            ' Continuing the example, a balance of 100 becomes 125 and the bonus is reset to 0.
            MyRow1.Add("BALANCE", CurrMember("BALANCE") + Math.Round(CDbl(BONUS.Text * SysInfo("BONUSTOMONEY_RATIO")), 2))
            ' Cross-store members are written only through MK.UpdateSQL with their branch. Local
            ' members are updated through mydb and also passed to MK.UpdateSQL with an empty
            ' branch.
            If myMemberType = "跨店会员" Then
                MK.UpdateSQL("MEMBER", MyRow1, "MEMBER_ID=" & CurrMember("MEMBER_ID"), CurrMember("Branch_Office"), True)
            Else
                mydb.Update(MyRow1, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
                MK.UpdateSQL("MEMBER", MyRow1, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", False)
            End If
            ' BONUS.Text still holds the points shown at selection, so the logged amounts match
            ' what was credited.
            AddRecord()
            MsgBox("   积分兑换成功！   ", MsgBoxStyle.Information, "积分兑换")
            Consume_Search1.Rselect()
        End If
    End Sub
    Dim caozuoyuan1 As String = ""
    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub

    Public Sub AddRecord()

        Dim mydb As New CallaFen.CallaFen(MK.OleConn, "BONUS_EXCHANGE_HISTORY")
        Dim MyRow As New Hashtable
        MyRow.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        MyRow.Add("OPERATOR_ID", caozuoyuan1)
        MyRow.Add("EXCHANGE_DATETIME", Now.ToString)
        MyRow.Add("BONUS_NUM", BONUS.Text)
        MyRow.Add("MONEY_NUM", Math.Round(CDbl(BONUS.Text * SysInfo("BONUSTOMONEY_RATIO")), 2))
        ' The branch column is present only for cross-store members. The same row then goes to the
        ' local table and to MK.AddSQL.
        If myMemberType = "跨店会员" Then
            MyRow.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        mydb.Add(MyRow)
        If myMemberType = "跨店会员" Then
            MK.AddSQL("BONUS_EXCHANGE_HISTORY", MyRow, CurrMember("Branch_Office"))
        Else
            MK.AddSQL("BONUS_EXCHANGE_HISTORY", MyRow, "")
        End If
        mydb = Nothing
        MyRow = Nothing

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
    Dim oOriginalRegion As System.Drawing.Region = Nothing

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        If bFormDragging = True Then
            Dim oMovingPoint As Point

            oMovingPoint = Me.PointToScreen(New Point(e.X, e.Y))
            ' The click point plus caption and border height is subtracted. With a click at
            ' (30,10), caption 23 and border 1, the form moves to the cursor minus (30,34).
            oMovingPoint.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)

            Me.Location = oMovingPoint
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp


        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 appears while the cursor is over it or PictureBox4, and hides when it leaves
    ''' PictureBox5.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True

    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        Me.PictureBox5.Visible = True

    End Sub
    Public Sub xiaogou()

        Dim i As Double = 0
        ' The fade takes about 51 steps of 5 ms, with DoEvents keeping the window painting.
        For i = 0 To 1 Step 0.02
            Me.Opacity = i
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)
        Next
        ' Floating-point steps may stop short of 1, so full opacity is set explicitly.
        Me.Opacity = 1

    End Sub
End Class
