''' <summary>
''' Draws a twelve-bar monthly chart for a chosen year, where each bar is the number of members who
''' made a deal that month as a share of all members registered by the end of that month. The button
''' handler first resets every bar through kjwj. It then calls tongji once for a single month, or
''' once per month for a half-year, a quarter or the whole year, passing the month through the
''' shared field adiji. tongji sizes one bar from two counts, getMenNum for that month's distinct
''' visiting members and getMenNum1 for cumulative registrations, and adds the visitors to the
''' running total in lbtext. Loading the form fills the year and period lists, selects the current
''' year and month, and enables the button only when the permission check passes.
''' </summary>
Public Class MembersToShop
    ''' <summary>
    ''' Every query in this form goes through this object's Find, including the count against the
    ''' MEMBER table, because each call passes complete SQL text.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Deal_Detail")  '实例化一个数据库操作对象 
    Dim mybb As New CallaFen.CallaFen(MK.OleConn, "MEMBER")  '实例化一个数据库操作对象 
    ''' <summary>
    ''' Month currently being drawn, held as text "1" to "12"; the button handler sets it before
    ''' each tongji call, and tongji picks its bar by comparing against it.
    ''' </summary>
    Dim adiji As String
    ''' <summary>
    ''' Running sum of visiting members over the months drawn since the last click; the click
    ''' handler resets it to 0 so totals do not carry over between clicks.
    ''' </summary>
    Dim lbtext As Integer = 0
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        adiji = Nothing
        lbtext = 0
        ' Both lists must have a selection here, because SelectedItem.ToString throws on Nothing;
        ' the load handler selects the current year and month for this reason.
        adiji = Month_1.SelectedItem.ToString
        ' Bars must be reset before any tongji call, because tongji moves each bar and label
        ' relative to its current Top, so skipping this would stack offsets from the previous
        ' click.
        kjwj()
        Label33.Text = year_1.SelectedItem.ToString & "(年度)"
        Dim i2 As Integer
        ' Each period name expands to a range of months that are drawn one at a time, e.g. "第二季度"
        ' draws months 4, 5 and 6 and sums their visitors into lbtext.
        If Month_1.SelectedItem.ToString = "全年" Then
            For i2 = 1 To 12
                ' Assigning the Integer loop counter to the String field gives "4" and so on,
                ' which is the exact text tongji compares against.
                adiji = i2
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "上半年" Then
            For i2 = 1 To 6
                adiji = i2
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "下半年" Then
            For i2 = 7 To 12
                adiji = i2
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第一季度" Then
            For i2 = 1 To 3
                adiji = i2
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第二季度" Then
            For i2 = 4 To 6
                adiji = i2
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第三季度" Then
            For i2 = 7 To 9
                adiji = i2
                tongji()
            Next
        ElseIf Month_1.SelectedItem.ToString = "第四季度" Then
            For i2 = 10 To 12
                adiji = i2
                tongji()
            Next
        Else
            ' A single month is already "1" to "12" from the list, so adiji can be used as set
            ' above.
            tongji()
        End If

    End Sub
    ''' <summary>
    ''' Draws only the bar whose number equals adiji and leaves the other eleven as kjwj left them,
    ''' then updates the running visitor total and the member total labels.
    ''' </summary>
    Public Sub tongji()
        Dim woshu As Decimal
        Dim m1 As Single
        Dim m2 As Single
        Dim o1 As Integer = 0
        ' m2 scales the percentage to pixels, so 100% is 272 pixels tall; m1 is a 3-pixel gap
        ' between a bar's top and its percentage label.
        m2 = 2.72
        m1 = 3
        Label64.Text = 0
        If adiji = "1" Then
            ' The denominator is every member registered up to the end of this month, not only
            ' those active in it.
            woshu = getMenNum1("1")
            ' With no registered members there is nothing to divide by, so the bar is drawn flat
            ' with 0%.
            If woshu = 0 Then
                Panel1.Height = 0
                Label5.Text = "0%"
            Else
                ' Example: 50 visitors and 200 members give 50/200*100 = 25%, and 25*2.72 = 68
                ' pixels of height.
                Panel1.Height = getMenNum("1") / woshu * 100 * m2
                Label5.Text = Math.Round(getMenNum("1") / woshu * 100, 2) & "%"
            End If
            ' Top counts downward from the form's top, so raising Top by the height makes the bar
            ' grow upward from the 367 baseline; with a height of 68, Top becomes 299.
            Panel1.Top = Panel1.Top - Panel1.Height
            ' Keeps the percentage label just above the bar: from 348, a height of 68 and the
            ' 3-pixel gap give 277.
            Label5.Top = Label5.Top - Panel1.Height - m1
            Label52.Text = getMenNum("1") & " 人"
            Label52.ForeColor = Color.Red
            Label52.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "2" Then
            woshu = getMenNum1("2")
            If woshu = 0 Then
                Panel2.Height = 0
                Label6.Text = "0%"
            Else
                Panel2.Height = getMenNum("2") / woshu * 100 * m2
                Label6.Text = Math.Round(getMenNum("2") / woshu * 100, 2) & "%"
            End If
            Panel2.Top = Panel2.Top - Panel2.Height
            Label6.Top = Label6.Top - Panel2.Height - m1
            Label53.Text = getMenNum("2") & " 人"
            Label53.ForeColor = Color.Red
            Label53.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "3" Then
            woshu = getMenNum1("3")
            If woshu = 0 Then
                Panel3.Height = 0
                Label7.Text = "0%"
            Else
                Panel3.Height = getMenNum("3") / woshu * 100 * m2
                Label7.Text = Math.Round(getMenNum("3") / woshu * 100, 2) & "%"
            End If
            Panel3.Top = Panel3.Top - Panel3.Height
            Label7.Top = Label7.Top - Panel3.Height - m1
            Label54.Text = getMenNum("3") & " 人"
            Label54.ForeColor = Color.Red
            Label54.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "4" Then
            woshu = getMenNum1("4")
            If woshu = 0 Then
                Panel4.Height = 0
                Label10.Text = "0%"
            Else
                Panel4.Height = getMenNum("4") / woshu * 100 * m2
                Label10.Text = Math.Round(getMenNum("4") / woshu * 100, 2) & "%"
            End If
            Panel4.Top = Panel4.Top - Panel4.Height
            Label10.Top = Label10.Top - Panel4.Height - m1
            Label55.Text = getMenNum("4") & " 人"
            Label55.ForeColor = Color.Red
            Label55.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "5" Then
            woshu = getMenNum1("5")
            If woshu = 0 Then
                Panel5.Height = 0
                Label11.Text = "0%"
            Else
                Panel5.Height = getMenNum("5") / woshu * 100 * m2
                Label11.Text = Math.Round(getMenNum("5") / woshu * 100, 2) & "%"
            End If
            Panel5.Top = Panel5.Top - Panel5.Height
            Label11.Top = Label11.Top - Panel5.Height - m1
            Label56.Text = getMenNum("5") & " 人"
            Label56.ForeColor = Color.Red
            Label56.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "6" Then
            woshu = getMenNum1("6")
            If woshu = 0 Then
                Panel6.Height = 0
                Label12.Text = "0%"
            Else
                Panel6.Height = getMenNum("6") / woshu * 100 * m2
                Label12.Text = Math.Round(getMenNum("6") / woshu * 100, 2) & "%"
            End If
            Panel6.Top = Panel6.Top - Panel6.Height
            Label12.Top = Label12.Top - Panel6.Height - m1
            Label57.Text = getMenNum("6") & " 人"
            Label57.ForeColor = Color.Red
            Label57.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "7" Then
            woshu = getMenNum1("7")
            If woshu = 0 Then
                Panel7.Height = 0
                Label13.Text = "0%"
            Else
                Panel7.Height = getMenNum("7") / woshu * 100 * m2
                Label13.Text = Math.Round(getMenNum("7") / woshu * 100, 2) & "%"
            End If
            Panel7.Top = Panel7.Top - Panel7.Height
            Label13.Top = Label13.Top - Panel7.Height - m1
            Label58.Text = getMenNum("7") & " 人"
            Label58.ForeColor = Color.Red
            Label58.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "8" Then
            woshu = getMenNum1("8")
            If woshu = 0 Then
                Panel8.Height = 0
                Label14.Text = "0%"
            Else
                Panel8.Height = getMenNum("8") / woshu * 100 * m2
                Label14.Text = Math.Round(getMenNum("8") / woshu * 100, 2) & "%"
            End If
            Panel8.Top = Panel8.Top - Panel8.Height
            Label14.Top = Label14.Top - Panel8.Height - m1
            Label59.Text = getMenNum("8") & " 人"
            Label59.ForeColor = Color.Red
            Label59.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "9" Then
            woshu = getMenNum1("9")
            If woshu = 0 Then
                Panel9.Height = 0
                Label15.Text = "0%"
            Else
                Panel9.Height = getMenNum("9") / woshu * 100 * m2
                Label15.Text = Math.Round(getMenNum("9") / woshu * 100, 2) & "%"
            End If
            Panel9.Top = Panel9.Top - Panel9.Height
            Label15.Top = Label15.Top - Panel9.Height - m1
            Label60.Text = getMenNum("9") & " 人"
            Label60.ForeColor = Color.Red
            Label60.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "10" Then
            woshu = getMenNum1("10")
            If woshu = 0 Then
                Panel10.Height = 0
                Label16.Text = "0%"
            Else
                Panel10.Height = getMenNum("10") / woshu * 100 * m2
                Label16.Text = Math.Round(getMenNum("10") / woshu * 100, 2) & "%"
            End If
            Panel10.Top = Panel10.Top - Panel10.Height
            Label16.Top = Label16.Top - Panel10.Height - m1
            Label61.Text = getMenNum("10") & " 人"
            Label61.ForeColor = Color.Red
            Label61.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "11" Then
            woshu = getMenNum1("11")
            If woshu = 0 Then
                Panel11.Height = 0
                Label17.Text = "0%"
            Else
                Panel11.Height = getMenNum("11") / woshu * 100 * m2
                Label17.Text = Math.Round(getMenNum("11") / woshu * 100, 2) & "%"
            End If
            Panel11.Top = Panel11.Top - Panel11.Height
            Label17.Top = Label17.Top - Panel11.Height - m1
            Label62.Text = getMenNum("11") & " 人"
            Label62.ForeColor = Color.Red
            Label62.Font = New Font("宋体", 10, FontStyle.Bold)
        End If
        If adiji = "12" Then
            woshu = getMenNum1("12")
            If woshu = 0 Then
                Panel12.Height = 0
                Label18.Text = "0%"
            Else
                Panel12.Height = getMenNum("12") / woshu * 100 * m2
                Label18.Text = Math.Round(getMenNum("12") / woshu * 100, 2) & "%"
            End If
            Panel12.Top = Panel12.Top - Panel12.Height
            Label18.Top = Label18.Top - Panel12.Height
            Label63.Text = getMenNum("12") & " 人"
            Label63.ForeColor = Color.Red
            Label63.Font = New Font("宋体", 10, FontStyle.Bold)


        End If
        ' Adds this month's visitors to the total; over a range such as "上半年" the label ends up
        ' showing the sum for months 1 to 6.
        lbtext = lbtext + getMenNum(adiji)
        Label64.Text = lbtext & " 人"
        Label64.ForeColor = Color.Red
        ' Shows the member count of the last month drawn, so for a range it is the cumulative
        ' registrations up to that range's final month.
        Label65.Text = woshu & " 人"
        Label65.ForeColor = Color.Red
        woshu = 0
    End Sub
    ''' <summary>
    ''' Counts distinct member numbers that have deal records in the selected year and the given
    ''' month.
    ''' </summary>
    Public Function getMenNum(ByVal Month1 As String) As Decimal
        '查询获得每月到店人数
        Dim i1 As Integer = 1
        Dim t2 As DataTable
        Dim y1 As String
        Dim num As Decimal
        ' Month1 text is converted to Integer for the loop bound, so it must be numeric. The query
        ' text does not use i2, so the count from the final pass is what gets returned. If Month1
        ' is below 1, no query runs and 0 is returned.
        For i2 As Integer = i1 To Month1
            ' The year and month are inserted into the SQL as quoted text and compared with the
            ' YEAR and MONTH of each deal date.
            y1 = "select count(*) from (select distinct member.member_no from View_Deal_Detail  where year(DEAL_DETAIL.DEAL_DATE) ='" & year_1.SelectedItem.ToString & "'and month(DEAL_DETAIL.DEAL_DATE)= '" & Month1 & "')"
            t2 = mydb.Find(y1)
            num = t2.Rows(0)(0)
        Next
        Return num
    End Function
    ''' <summary>
    ''' Returns how many members had registered on or before the end of the given month of the
    ''' selected year.
    ''' </summary>
    Public Function getMenNum1(ByVal ymonths1 As String) As Decimal
        ' Pads months 1 to 9 with a leading zero, so month 3 becomes "03" and the selected year
        ' followed by it forms six digits. Months 10 to 12 already have two digits.
        If ymonths1 = 1 Or ymonths1 = 2 Or ymonths1 = 3 Or ymonths1 = 4 Or ymonths1 = 5 Or ymonths1 = 6 Or ymonths1 = 7 Or ymonths1 = 8 Or ymonths1 = 9 Then
            ymonths1 = "0" & ymonths1 & ""
        End If

        Dim t As DataTable
        Dim y As String
        Dim num As Decimal
        ' Both sides are six-digit year-month text, so the <= text comparison orders them
        ' correctly. This gives a cumulative count that includes all earlier years.
        y = "select count(*) from MEMBER where format(MEMBER.REG_DATE,'yyyymm')<='" & year_1.SelectedItem.ToString & ymonths1 & "'"
        t = mydb.Find(y)
        num = t.Rows(0)(0)
        Return num
    End Function
    ''' <summary>
    ''' Returns every bar, percentage label and count label to its empty state. This is required
    ''' because tongji positions each element relative to where it currently sits.
    ''' </summary>
    Public Sub kjwj()
        ' 367 is the shared baseline from which every bar grows upward.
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
        ' Each bar starts as a 3-pixel stub, so months that are not drawn still show a visible
        ' mark.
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
        ' Percentage labels start 19 pixels above the bar baseline; tongji lifts them by the bar
        ' height plus the gap.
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
        ' Count labels go back to black regular 9-point text, because tongji turns each drawn
        ' month's count label red bold 10-point.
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
    ''' Fills the selection lists, selects today's year and month, and applies the permission check.
    ''' </summary>
    Private Sub MembersToShop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items are added only when the list is empty, so loading the form again does not
        ' duplicate the years.
        If year_1.Items.Count <= 0 Then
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
            ' Adds each year from 2021 up to the current year; if the current year is earlier, the
            ' loop does not run.
            For y As Integer = 2021 To Year(Now) : year_1.Items.Add(y.ToString) : Next
        End If
        ' Year(Now).ToString matches the list's text items, so the current year becomes the query
        ' year by default.
        year_1.SelectedItem = Year(Now).ToString
        ' The twelve month numbers come first, followed by the period names that the click handler
        ' expands into month ranges.
        If Month_1.Items.Count <= 0 Then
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
        ' Month(Now) yields 1 to 12 without padding, which matches the month items added above.
        Month_1.SelectedItem = Month(Now).ToString
        jieduanxuanxian()
    End Sub
    '============================ 权限限制代码 ================================
    ''' <summary>
    ''' 根据不同权限在软件界面中显示不同的信息
    ''' </summary>
    Public Sub jieduanxuanxian()
        ' In this single-line If, both statements after Then run on success and both after Else
        ' run on failure, so the notice and the button are always set in opposite states.
        If MK.gongnenquanxian("HUIYUANDAODIAN") = True Then tishi.Visible = False : ButtonX2.Enabled = True Else tishi.Visible = True : ButtonX2.Enabled = False
    End Sub
    '=================================================================
End Class
