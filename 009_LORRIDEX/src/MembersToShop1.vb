' Draws a twelve-bar chart, one bar per month of the chosen year, of the share of members who had
' deal records in that month. The click handler reads the year and month or period selection,
' resets every bar through kjwj, then calls tongji once per month in the period. tongji takes two
' counts from the database for each month, visiting members from getMenNum and registered members
' from getMenNum1, and resizes that month's bar, percentage label and head-count label. The fields
' adiji and lbtext carry the current month and the running visitor total between these calls. The
' rest of the form handles fade animation, dragging by PictureBox1, a hover close button and
' enabling the query button.
Imports System.Data.OleDb

Public Class MembersToShop1
    ''' <summary>
    ''' Every query in this form runs through this object, including the MEMBER registration count,
    ''' and the result is read as a DataTable.
    ''' </summary>
    Dim mydb As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "View_Deal_Detail")
    Dim mybb As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "MEMBER")
    ''' <summary>
    ''' Month currently being charted, held as text: "1" to "12", or the raw selected item when a
    ''' single month is chosen; set by ButtonX2_Click and read by tongji.
    ''' </summary>
    Dim adiji As String
    ''' <summary>
    ''' Running sum of monthly visitor counts for one button press, shown in Label64; it is reset to
    ''' 0 before each query so periods do not add up across clicks.
    ''' </summary>
    Dim lbtext As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' The MouseDown handler is attached here rather than with Handles; it is what starts a
        ' window drag.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    '按钮响应事件
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        adiji = Nothing
        lbtext = 0 '总到点数从0开始
        adiji = Month_1.SelectedItem.ToString()
        'adiji转化为月份选择
        kjwj()
        Label33.Text = year_1.SelectedItem.ToString & "(年度)"
        If Month_1.SelectedItem.ToString = "全年" Then
            Dim i As Integer
            For i = 1 To 12 Step 1
                ' Assigning the Integer to the String field turns it into "1" to "12", the exact
                ' text tongji compares against.
                adiji = i
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "上半年" Then
            Dim i As Integer
            For i = 1 To 6 Step 1
                adiji = i
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "下半年" Then
            Dim i As Integer
            For i = 7 To 12 Step 1
                adiji = i
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第一季度" Then
            Dim i As Integer
            For i = 1 To 3 Step 1
                adiji = i
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第二季度" Then
            Dim i As Integer
            For i = 4 To 6 Step 1
                adiji = i
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第三季度" Then
            Dim i As Integer
            For i = 7 To 9 Step 1
                adiji = i
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第四季度" Then
            Dim i As Integer
            For i = 10 To 12 Step 1
                adiji = i
                tongji()
            Next
        Else
            ' A single month item is selected, so adiji already holds its text from the Month_1
            ' selection.
            tongji()
        End If
    End Sub

    ''' <summary>
    ''' Charts the one month in adiji: percentage = visitors / registered members * 100; bar height
    ''' = percentage * gode pixels; bar and label are moved up so the bar grows upward from its
    ''' baseline; then the visitor count is added to the running total.
    ''' </summary>
    Sub tongji()
        Dim totalallmen As Decimal

        Dim bl As Single, bl1 As Single
        Dim gode As Single, gode1 As Single
        Dim i As Integer = 0

        ' Scale and gap: a 100% month gives a bar about 272 px tall, and each percentage label
        ' sits bl = 3 px above its bar.
        gode = 2.72
        bl = 3

        Label64.Text = 0
        If adiji = "1" Then

            ' Denominator: members registered up to and including the end of this month.
            totalallmen = getMenNum1("1")
            ' With no registered members the bar is flattened to zero height instead of dividing
            ' by zero.
            If totalallmen = 0 Then
                Panel1.Height = 0
                Label5.Text = "0%"
            Else
                ' Example: 30 visitors out of 120 members gives 25%, CSng(25) * 2.72 = 68, so the
                ' bar becomes 68 px tall.
                Panel1.Height = CInt(CSng(getMenNum("1") / (totalallmen) * 100) * gode)
                Label5.Text = Math.Round(getMenNum("1") / (totalallmen) * 100, 2) & "%"
            End If
            ' After kjwj the Top is 367; with a 68 px bar it becomes 299, so the bar spans from
            ' 299 down to the 367 baseline.
            Panel1.Top = Panel1.Top - Panel1.Height
            ' The label starts at 348 and moves to 348 - 68 - 3 = 277, just above the raised bar.
            Label5.Top = CInt(Label5.Top - Panel1.Height - bl)
            ' getMenNum queries the database again here, so each month runs its visitor query
            ' three times.
            Label52.Text = getMenNum("1") & " 人"
            Label52.ForeColor = Color.Red
            Label52.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "2" Then
            totalallmen = getMenNum1("2")
            If totalallmen = 0 Then
                Panel2.Height = 0
                Label6.Text = "0%"
            Else
                Panel2.Height = CInt(CSng(getMenNum("2") / (totalallmen) * 100) * gode)
                Label6.Text = Math.Round(getMenNum("2") / (totalallmen) * 100, 2) & "%"
            End If
            Panel2.Top = Panel2.Top - Panel2.Height
            Label6.Top = CInt(Label6.Top - Panel2.Height - bl)
            Label53.Text = getMenNum("2") & " 人"
            Label53.ForeColor = Color.Red
            Label53.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "3" Then
            totalallmen = getMenNum1("3")
            If totalallmen = 0 Then
                Panel3.Height = 0
                Label7.Text = "0%"
            Else
                Panel3.Height = CInt(CSng(getMenNum("3") / (totalallmen) * 100) * gode)
                Label7.Text = Math.Round(getMenNum("3") / (totalallmen) * 100, 2) & "%"
            End If
            Panel3.Top = Panel3.Top - Panel3.Height
            Label7.Top = CInt(Label7.Top - Panel3.Height - bl)
            Label54.Text = getMenNum("3") & " 人"
            Label54.ForeColor = Color.Red
            Label54.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "4" Then
            totalallmen = getMenNum1("4")
            If totalallmen = 0 Then
                Panel4.Height = 0
                Label10.Text = "0%"
            Else
                Panel4.Height = CInt(CSng(getMenNum("4") / (totalallmen) * 100) * gode)
                Label10.Text = Math.Round(getMenNum("4") / (totalallmen) * 100, 2) & "%"
            End If
            Panel4.Top = Panel4.Top - Panel4.Height
            Label10.Top = CInt(Label10.Top - Panel4.Height - bl)
            Label55.Text = getMenNum("4") & " 人"
            Label55.ForeColor = Color.Red
            Label55.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "5" Then
            totalallmen = getMenNum1("5")
            If totalallmen = 0 Then
                Panel5.Height = 0
                Label11.Text = "0%"
            Else
                Panel5.Height = CInt(CSng(getMenNum("5") / (totalallmen) * 100) * gode)
                Label11.Text = Math.Round(getMenNum("5") / (totalallmen) * 100, 2) & "%"
            End If
            Panel5.Top = Panel5.Top - Panel5.Height
            Label11.Top = CInt(Label11.Top - Panel5.Height - bl)
            Label56.Text = getMenNum("5") & " 人"
            Label56.ForeColor = Color.Red
            Label56.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "6" Then
            totalallmen = getMenNum1("6")
            If totalallmen = 0 Then
                Panel6.Height = 0
                Label12.Text = "0%"
            Else
                Panel6.Height = CInt(CSng(getMenNum("6") / (totalallmen) * 100) * gode)
                Label12.Text = Math.Round(getMenNum("6") / (totalallmen) * 100, 2) & "%"
            End If
            Panel6.Top = Panel6.Top - Panel6.Height
            Label12.Top = CInt(Label12.Top - Panel6.Height - bl)
            Label57.Text = getMenNum("6") & " 人"
            Label57.ForeColor = Color.Red
            Label57.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "7" Then
            totalallmen = getMenNum1("7")
            If totalallmen = 0 Then
                Panel7.Height = 0
                Label13.Text = "0%"
            Else
                Panel7.Height = CInt(CSng(getMenNum("7") / (totalallmen) * 100) * gode)
                Label13.Text = Math.Round(getMenNum("7") / (totalallmen) * 100, 2) & "%"
            End If
            Panel7.Top = Panel7.Top - Panel7.Height
            Label13.Top = CInt(Label13.Top - Panel7.Height - bl)
            Label58.Text = getMenNum("7") & " 人"
            Label58.ForeColor = Color.Red
            Label58.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "8" Then
            totalallmen = getMenNum1("8")
            If totalallmen = 0 Then
                Panel8.Height = 0
                Label14.Text = "0%"
            Else
                Panel8.Height = CInt(CSng(getMenNum("8") / (totalallmen) * 100) * gode)
                Label14.Text = Math.Round(getMenNum("8") / (totalallmen) * 100, 2) & "%"
            End If
            Panel8.Top = Panel8.Top - Panel8.Height
            Label14.Top = CInt(Label14.Top - Panel8.Height - bl)
            Label59.Text = getMenNum("8") & " 人"
            Label59.ForeColor = Color.Red
            Label59.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "9" Then
            totalallmen = getMenNum1("9")
            If totalallmen = 0 Then
                Panel9.Height = 0
                Label15.Text = "0%"
            Else
                Panel9.Height = CInt(CSng(getMenNum("9") / (totalallmen) * 100) * gode)
                Label15.Text = Math.Round(getMenNum("9") / (totalallmen) * 100, 2) & "%"
            End If
            Panel9.Top = Panel9.Top - Panel9.Height
            Label15.Top = CInt(Label15.Top - Panel9.Height - bl)
            Label60.Text = getMenNum("9") & " 人"
            Label60.ForeColor = Color.Red
            Label60.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "10" Then
            totalallmen = getMenNum1("10")
            If totalallmen = 0 Then
                Panel10.Height = 0
                Label16.Text = "0%"
            Else
                Panel10.Height = CInt(CSng(getMenNum("10") / (totalallmen) * 100) * gode)
                Label16.Text = Math.Round(getMenNum("10") / (totalallmen) * 100, 2) & "%"
            End If
            Panel10.Top = Panel10.Top - Panel10.Height
            Label16.Top = CInt(Label16.Top - Panel10.Height - bl)
            Label61.Text = getMenNum("10") & " 人"
            Label61.ForeColor = Color.Red
            Label61.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "11" Then
            totalallmen = getMenNum1("11")
            If totalallmen = 0 Then
                Panel11.Height = 0
                Label17.Text = "0%"
            Else
                Panel11.Height = CInt(CSng(getMenNum("11") / (totalallmen) * 100) * gode)
                Label17.Text = Math.Round(getMenNum("11") / (totalallmen) * 100, 2) & "%"
            End If
            Panel11.Top = Panel11.Top - Panel11.Height
            Label17.Top = CInt(Label17.Top - Panel11.Height - bl)
            Label62.Text = getMenNum("11") & " 人"
            Label62.ForeColor = Color.Red
            Label62.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "12" Then
            totalallmen = getMenNum1("12")
            If totalallmen = 0 Then
                Panel12.Height = 0
                Label18.Text = "0%"
            Else
                Panel12.Height = CInt(CSng(getMenNum("12") / (totalallmen) * 100) * gode)
                Label18.Text = Math.Round(getMenNum("12") / (totalallmen) * 100, 2) & "%"
            End If
            Panel12.Top = Panel12.Top - Panel12.Height
            Label18.Top = Label18.Top - Panel12.Height
            Label63.Text = getMenNum("12") & " 人"
            Label63.ForeColor = Color.Red
            Label63.Font = New Font("宋体", 10, FontStyle.Bold)
        End If

        '统计总到店数
        lbtext = lbtext + getMenNum(adiji)
        Label64.Text = lbtext & " 人"
        Label64.ForeColor = Color.Red
        ' Shows the registered-member count of the month charted last, so for a period it is the
        ' count up to that period's final month.
        Label65.Text = totalallmen & " 人"
        Label65.ForeColor = Color.Red
        totalallmen = 0

    End Sub

    '获取入店顾客总数
    Function getMenNum(ByVal Month1 As String) As Decimal
        Dim dt As DataTable
        Dim totalmen As Decimal
        Dim strSql As String
        Dim i As Integer = 1
        ' Each pass runs the same query with the same arguments and overwrites totalmen, so the
        ' result equals a single query's count.
        For i = 1 To CInt(Month1) Step 1
            ' Year and month are joined into the SQL text and compared as quoted values; the
            ' subquery's DISTINCT makes a member with several deals count once.
            strSql = "select count(*) from (select distinct member.member_no from View_Deal_Detail  where year(DEAL_DETAIL.DEAL_DATE) ='" & year_1.SelectedItem.ToString & "'and month(DEAL_DETAIL.DEAL_DATE)= '" & Month1 & "')"
            dt = mydb.Find(strSql)
            ' The single count cell, first row and first column, is converted to Decimal so it
            ' divides without integer truncation.
            totalmen = CDec(dt.Rows.Item(0).Item(0))

        Next
        Return totalmen

    End Function

    '获取总会员数
    Function getMenNum1(ByVal ymonths1 As String) As Decimal
        Dim dt As DataTable
        Dim totalallmen As Decimal
        Dim strSql As String
        ' Compares the String with numbers through implicit conversion, so "1" to "9" match and
        ' get a leading zero, while "10" to "12" pass through unchanged.
        If ymonths1 = 1 Or ymonths1 = 2 Or ymonths1 = 3 Or ymonths1 = 4 Or ymonths1 = 5 Or ymonths1 = 6 Or ymonths1 = 7 Or ymonths1 = 8 Or ymonths1 = 9 Then
            ymonths1 = "0" + ymonths1 + ""
        End If
        ' Example: year 2024, month "3" becomes '202403'; both sides are six-digit yyyymm text, so
        ' text comparison orders them by date and <= includes the whole month.
        strSql = "select count(*) from MEMBER where format(MEMBER.REG_DATE,'yyyymm')<='" & year_1.SelectedItem.ToString & ymonths1 & "'"
        dt = mydb.Find(strSql)

        totalallmen = CDec(dt.Rows.Item(0).Item(0))

        Return totalallmen

    End Function

    '重置图表
    Sub kjwj()
        ' Shared baseline for every bar; tongji subtracts each bar's height from this value.
        Panel1.Top = 367
        Panel2.Top = 367
        Panel3.Top = 367
        Panel4.Top = 367
        Panel5.Top = 367
        Panel6.Top = 367
        Panel7.Top = 367
        Panel8.Top = 367
        Panel9.Top = 367
        Panel10.Top = 367
        Panel11.Top = 367
        Panel12.Top = 367

        ' A 3 px stub keeps empty months visible as a thin line until tongji replaces the height.
        Panel1.Height = 3
        Panel2.Height = 3
        Panel3.Height = 3
        Panel4.Height = 3
        Panel5.Height = 3
        Panel6.Height = 3
        Panel7.Height = 3
        Panel8.Height = 3
        Panel9.Height = 3
        Panel10.Height = 3
        Panel11.Height = 3
        Panel12.Height = 3

        ' Percentage labels start 19 px above the baseline; tongji raises them from here.
        Label5.Top = 348
        Label6.Top = 348
        Label7.Top = 348
        Label10.Top = 348
        Label11.Top = 348
        Label12.Top = 348
        Label13.Top = 348
        Label14.Top = 348
        Label15.Top = 348
        Label16.Top = 348
        Label17.Top = 348
        Label18.Top = 348

        Label5.Text = "0%"
        Label6.Text = "0%"
        Label7.Text = "0%"
        Label10.Text = "0%"
        Label11.Text = "0%"
        Label12.Text = "0%"
        Label13.Text = "0%"
        Label14.Text = "0%"
        Label15.Text = "0%"
        Label16.Text = "0%"
        Label17.Text = "0%"
        Label18.Text = "0%"

        ' Undoes the red bold 10 pt styling tongji applies to months that have data, so months
        ' outside the new period look empty again.
        Label52.Text = "0 人"
        Label52.ForeColor = Color.Black
        Label52.Font = New Font("宋体", 9, FontStyle.Regular)
        Label53.Text = "0 人"
        Label53.ForeColor = Color.Black
        Label53.Font = New Font("宋体", 9, FontStyle.Regular)
        Label54.Text = "0 人"
        Label54.ForeColor = Color.Black
        Label54.Font = New Font("宋体", 9, FontStyle.Regular)
        Label55.Text = "0 人"
        Label55.ForeColor = Color.Black
        Label55.Font = New Font("宋体", 9, FontStyle.Regular)
        Label56.Text = "0 人"
        Label56.ForeColor = Color.Black
        Label56.Font = New Font("宋体", 9, FontStyle.Regular)
        Label57.Text = "0 人"
        Label57.ForeColor = Color.Black
        Label57.Font = New Font("宋体", 9, FontStyle.Regular)
        Label58.Text = "0 人"
        Label58.ForeColor = Color.Black
        Label58.Font = New Font("宋体", 9, FontStyle.Regular)
        Label59.Text = "0 人"
        Label59.ForeColor = Color.Black
        Label59.Font = New Font("宋体", 9, FontStyle.Regular)
        Label60.Text = "0 人"
        Label60.ForeColor = Color.Black
        Label60.Font = New Font("宋体", 9, FontStyle.Regular)
        Label61.Text = "0 人"
        Label61.ForeColor = Color.Black
        Label61.Font = New Font("宋体", 9, FontStyle.Regular)
        Label62.Text = "0 人"
        Label62.ForeColor = Color.Black
        Label62.Font = New Font("宋体", 9, FontStyle.Regular)
        Label63.Text = "0 人"
        Label63.ForeColor = Color.Black
        Label63.Font = New Font("宋体", 9, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Win32 AnimateWindow, used to fade the form in on load and out on close.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Each flag is a separate bit, so adding two of them, as Load and the close handler do, gives
    ''' the same value as a bitwise Or.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Private Sub MembersToShop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the form in over 200 ms while activating it.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()

        '加载年度
        If year_1.Items.Count <= 0 Then
            ' Fills the year list only when it is empty; 2006 to 2020 are fixed and the loop below
            ' adds each later year up to the current one.
            year_1.Items.Add("2006")
            year_1.Items.Add("2007")
            year_1.Items.Add("2008")
            year_1.Items.Add("2009")
            year_1.Items.Add("2010")
            year_1.Items.Add("2011")
            year_1.Items.Add("2012")
            year_1.Items.Add("2013")
            year_1.Items.Add("2014")
            year_1.Items.Add("2015")
            year_1.Items.Add("2016")
            year_1.Items.Add("2017")
            year_1.Items.Add("2018")
            year_1.Items.Add("2019")
            year_1.Items.Add("2020")
            For y As Integer = 2021 To Year(Now) : year_1.Items.Add(y.ToString) : Next
        End If
        ' The current year, as text, selects the matching item; the items run from 2006 to the current year.
        year_1.SelectedItem = Year(Now()).ToString
        '加载月份
        If Month_1.Items.Count <= 0 Then
            ' The period names added after the twelve months must match, character for character,
            ' the strings tested in ButtonX2_Click.
            Month_1.Items.Add("1")
            Month_1.Items.Add("2")
            Month_1.Items.Add("3")
            Month_1.Items.Add("4")
            Month_1.Items.Add("5")
            Month_1.Items.Add("6")
            Month_1.Items.Add("7")
            Month_1.Items.Add("8")
            Month_1.Items.Add("9")
            Month_1.Items.Add("10")
            Month_1.Items.Add("11")
            Month_1.Items.Add("12")
            Month_1.Items.Add("全年")
            Month_1.Items.Add("上半年")
            Month_1.Items.Add("下半年")
            Month_1.Items.Add("第一季度")
            Month_1.Items.Add("第二季度")
            Month_1.Items.Add("第三季度")
            Month_1.Items.Add("第四季度")
        End If
        ' Preselects the current month as text, which matches one of the "1" to "12" items.
        Month_1.SelectedItem = Month(Now()).ToString
        '权限检查
        jieduanxuanxian()

    End Sub

    '关闭窗口
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' Bound to both close images; fades out for 100 ms, then closes the form.
        AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Drag state: set on mouse down over PictureBox1, cleared on mouse up, and read on every mouse
    ''' move.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As System.Drawing.Point
    Private oOriginalRegion As Region = Nothing

    '拖动窗口
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim ptNew As Point
        If bFormDragging = True Then
            ' Both e and oPointClicked are in PictureBox1 coordinates, so after the offset the
            ' point equals the form's client origin on screen moved by how far the mouse has
            ' travelled since the press.
            ptNew = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracting the caption and border heights turns that client-area position into the
            ' window's top-left corner in the vertical direction before assigning Location.
            ptNew.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = ptNew
        End If
    End Sub

    '设置窗口状态不拖动
    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        ' Remembers where inside PictureBox1 the press happened so the window keeps the same grip
        ' point while it follows the mouse.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    '关闭按钮
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox4 and PictureBox5 together act as a hover close button: moving over either
        ' shows PictureBox5, and leaving PictureBox5 hides it again.
        PictureBox5.Visible = True
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the tishi notice and disables the query button, or hides the notice and enables it,
    ''' depending on a single Boolean check.
    ''' </summary>
    Public Sub jieduanxuanxian()
        Dim quanxian As Boolean

        ' The Boolean returned by MK.gongnenquanxian for the key "HUIYUANDAODIAN" decides whether
        ' ButtonX2 can run a query.
        quanxian = MK.gongnenquanxian("HUIYUANDAODIAN")
        If quanxian = True Then
            tishi.Visible = False
            ButtonX2.Enabled = True
        Else
            tishi.Visible = True
            ButtonX2.Enabled = False
            Exit Sub
        End If
    End Sub

End Class
