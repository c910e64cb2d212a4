' Edits staff records on a form. Selecting a list row copies its DataRow into the input controls
' and stores its GUIDE_ID. The add, save and delete buttons build a Hashtable of column values
' from those controls, pass it to mydb and then to MK, and refresh the list with LoadVwList. Two
' groups of radio buttons choose a recharge commission code and a consumption commission code from
' 0 to 3, and their handlers show the inputs that the save code reads for each code. Button states
' follow a mode: selecting a row locks the employee number and enables save and delete, while
' ButtonX4, a save or a delete goes back to entry of a new record.
Partial Public Class Staff1
    Inherits System.Windows.Forms.Form

    '有问必答

#Region "窗体调用效果"

    '窗体动画效果

#End Region

    '新建员工信息
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Emptiness is tested on the trimmed text, but the untrimmed text is passed to Find and
        ' stored, so "  A01 " passes and is saved with its spaces.
        If EMPLOYEE.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工编号！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工管理")
            EMPLOYEE.Focus()
            Exit Sub
        ElseIf Find(EMPLOYEE.Text) = True Then
            MsgBox("  已经有该员工编号，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工管理")
            EMPLOYEE.Focus()
            Exit Sub
        End If
        If xingming.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工名称！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工管理")
            xingming.Focus()
            Exit Sub
        End If

        ' Hashtable.Add throws on a duplicate key, so each path adds each key once; A_fixed_amount
        ' is the one key both commission groups can write.
        Dim sqlList As New Hashtable
        sqlList.Add("GUIDE_NO", EMPLOYEE.Text)                     '员工编号
        sqlList.Add("GUIDE_NAME", xingming.Text)                    '员工名称
        ' With an empty job list both job columns are stored as empty strings; otherwise both
        ' values come from the selected item's Tag, read late-bound by key.
        If zhiwu_GRADE_ID.Items.Count > 0 Then
            sqlList.Add("DUTIES_FIELD", zhiwu_GRADE_ID.SelectedItem.tag("Classified").ToString)    '员工职务
            sqlList.Add("Staff_ID", zhiwu_GRADE_ID.SelectedItem.tag("Staff_ID").ToString)    '员工职务
        Else
            sqlList.Add("DUTIES_FIELD", "")    '员工职务
            sqlList.Add("Staff_ID", "")   '员工次序
        End If
        ' The index is stored, not the text; with nothing selected it is -1, which the list
        ' handler turns back into no selection.
        sqlList.Add("GENDER_FIELD", xingbie.SelectedIndex)                   '员工性别
        sqlList.Add("TEL_FIELD", tel_FIELD.Text)                     '员工电话
        sqlList.Add("STAFF_WAGE", gongzi.Value)                '员工工资
        sqlList.Add("INSTANT_COMMUNICATIONS", tongxin.Text)                     '员工通信方式
        sqlList.Add("ID_FIELD", id_1.Text)                     '员工身份证
        ' Dates are written with ToString in the current culture and read back through IsDate, so
        ' both sides rely on the same culture settings.
        sqlList.Add("STAFF_DATE", Date_of_birth.Value.ToString())                '员工生日
        sqlList.Add("INTO_THE_STORE", jingdian.Value.ToString())                '员工入店日期
        sqlList.Add("E_MAIL", E_mail.Text)                   '员工邮箱
        sqlList.Add("ADDRESS_FIELD", Contact_Address.Text)               '员工地址
        sqlList.Add("REMARKS_FIELD", REMARKS_FIELD.Text)              '员工备注

        ' Recharge codes: RadioButton1 gives 0, RadioButton2 gives 1 and RadioButton3 gives 2,
        ' each with Amount_1; RadioButton7 gives 3 with DoubleInput4 and a fixed amount from
        ' DoubleInput5. With none checked neither key is written. The list handler's Select Case
        ' must keep this mapping.
        If RadioButton1.Checked = True Then
            sqlList.Add("Commission_type", 0)          '设置充值业绩
            sqlList.Add("Amount", Amount_1.Value)
        ElseIf RadioButton2.Checked = True Then
            sqlList.Add("Commission_type", 1)          '设置充值业绩
            sqlList.Add("Amount", Amount_1.Value)
        ElseIf RadioButton3.Checked = True Then
            sqlList.Add("Commission_type", 2)          '设置充值业绩
            sqlList.Add("Amount", Amount_1.Value)
        ElseIf RadioButton7.Checked = True Then
            sqlList.Add("Commission_type", 3)          '设置充值业绩
            sqlList.Add("Amount", DoubleInput4.Value)
            sqlList.Add("A_fixed_amount", DoubleInput5.Value)
        End If
        ' Consumption codes: RadioButton6 gives 0, RadioButton5 gives 1 and RadioButton8 gives 2,
        ' each with DoubleInput1; RadioButton4 gives 3 with DoubleInput3 and DoubleInput2.
        If RadioButton6.Checked = True Then
            sqlList.Add("Consumption_Category", 0)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton5.Checked = True Then
            sqlList.Add("Consumption_Category", 1)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton8.Checked = True Then
            sqlList.Add("Consumption_Category", 2)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton4.Checked = True Then
            sqlList.Add("Consumption_Category", 3)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput3.Value)
            ' The indexer is used instead of Add because recharge code 3 may already have added
            ' this key, and Add would throw ArgumentException. Example: with RadioButton7 and
            ' RadioButton4 both checked, DoubleInput5 = 50 and DoubleInput2 = 80, the column gets
            ' 80.
            sqlList("A_fixed_amount") = DoubleInput2.Value
        End If
        mydb.Add(sqlList)
        ' The lookup by GUIDE_NO runs only after mydb.Add, and quotes are doubled so O'Neil
        ' becomes O''Neil. The found GUIDE_ID goes into the same table, so MK.AddSQL receives
        ' every column plus GUIDE_ID.
        sqlList.Add("GUIDE_ID", MK.GetFeileValue("Shopping_Guide", "GUIDE_ID", "GUIDE_NO='" & EMPLOYEE.Text.Replace("'", "''") & "'"))
        MK.AddSQL("SHOPPING_GUIDE", sqlList, "")
        LoadVwList()
        ' The inputs are not cleared after success, so EMPLOYEE still holds the number just added.
        MsgBox("    员工信息(" & xingming.Text & ")新建成功！" & vbCrLf & vbCrLf & "    点击【确定】后，可以继续新建员工信息！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工信息")
    End Sub

    '保存员工信息
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Only the name is required here; the number is not checked for emptiness or duplicates as
        ' it is in the add handler.
        If xingming.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工名称！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工管理")
            xingming.Focus()
            Exit Sub
        End If

        ' Same column build as the add handler; the two must stay in step with each other and with
        ' the list handler.
        Dim sqlList As New Hashtable
        sqlList.Add("GUIDE_NO", EMPLOYEE.Text)                     '员工编号
        sqlList.Add("GUIDE_NAME", xingming.Text)                    '员工名称
        If zhiwu_GRADE_ID.Items.Count > 0 Then
            sqlList.Add("DUTIES_FIELD", zhiwu_GRADE_ID.SelectedItem.tag("Classified").ToString)    '员工职务
            sqlList.Add("Staff_ID", zhiwu_GRADE_ID.SelectedItem.tag("Staff_ID").ToString)    '员工职务
        Else
            sqlList.Add("DUTIES_FIELD", "")    '员工职务
            sqlList.Add("Staff_ID", "")   '员工次序
        End If
        sqlList.Add("GENDER_FIELD", xingbie.SelectedIndex)                   '员工性别
        sqlList.Add("TEL_FIELD", tel_FIELD.Text)                     '员工电话
        sqlList.Add("STAFF_WAGE", gongzi.Value)                '员工工资
        sqlList.Add("INSTANT_COMMUNICATIONS", tongxin.Text)                     '员工通信方式
        sqlList.Add("ID_FIELD", id_1.Text)                     '员工身份证
        sqlList.Add("STAFF_DATE", Date_of_birth.Value.ToString())                '员工生日
        sqlList.Add("INTO_THE_STORE", jingdian.Value.ToString())                '员工入店日期
        sqlList.Add("E_MAIL", E_mail.Text)                   '员工邮箱
        sqlList.Add("ADDRESS_FIELD", Contact_Address.Text)               '员工地址
        sqlList.Add("REMARKS_FIELD", REMARKS_FIELD.Text)              '员工备注

        If RadioButton1.Checked = True Then
            sqlList.Add("Commission_type", 0)          '设置充值业绩
            sqlList.Add("Amount", Amount_1.Value)
        ElseIf RadioButton2.Checked = True Then
            sqlList.Add("Commission_type", 1)          '设置充值业绩
            sqlList.Add("Amount", Amount_1.Value)
        ElseIf RadioButton3.Checked = True Then
            sqlList.Add("Commission_type", 2)          '设置充值业绩
            sqlList.Add("Amount", Amount_1.Value)
        ElseIf RadioButton7.Checked = True Then
            sqlList.Add("Commission_type", 3)          '设置充值业绩
            sqlList.Add("Amount", DoubleInput4.Value)
            sqlList.Add("A_fixed_amount", DoubleInput5.Value)
        End If
        If RadioButton6.Checked = True Then
            sqlList.Add("Consumption_Category", 0)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton5.Checked = True Then
            sqlList.Add("Consumption_Category", 1)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton8.Checked = True Then
            sqlList.Add("Consumption_Category", 2)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton4.Checked = True Then
            sqlList.Add("Consumption_Category", 3)          '设置消费提成
            sqlList.Add("Consumer_Commission", DoubleInput3.Value)
            sqlList("A_fixed_amount") = DoubleInput2.Value
        End If
        ' GUIDE_ID is the one stored by the last list selection, and mydb and MK are given the
        ' same condition.
        mydb.Update(sqlList, "GUIDE_ID=" & GUIDE_ID)
        MK.UpdateSQL("Shopping_Guide", sqlList, "GUIDE_ID=" & GUIDE_ID, "", False)
        LoadVwList()
        MsgBox("    员工信息修改成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工管理")
        ' Only the number is cleared; the buttons switch to new-entry mode only when Focus reports
        ' success, otherwise they keep their edit states.
        EMPLOYEE.ReadOnly = False
        EMPLOYEE.Text = ""
        If EMPLOYEE.Focus = True Then
            ButtonX1.Enabled = True
            ButtonX2.Enabled = False
            ButtonX3.Enabled = False
        End If
    End Sub

    '删除员工信息
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim sPLATE_NO As String
        ' Past deals are looked up by the name in xingming, not by GUIDE_ID.
        sPLATE_NO = MK.GetFeileValue("DEAL_DETAIL", "SHOPPING_GUIDE_NAME", "SHOPPING_GUIDE_NAME='" & xingming.Text.Replace("'", "''") & "'")
        ' Any non-empty result blocks the delete; only an empty result leads on to the
        ' confirmation.
        If sPLATE_NO <> "" Then
            MsgBox("    该员工已有业绩，不能删除！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工管理")
            Exit Sub
        Else
            If MsgBox("    您确定要删除该员工！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "员工管理") = MsgBoxResult.Ok Then
                ' Both deletes use GUIDE_ID from the last list selection.
                mydb.Delete("GUIDE_ID=" & GUIDE_ID)              '删除指定ID号的某个员工
                MK.DeleteSQL("Shopping_Guide", "GUIDE_ID=" & GUIDE_ID, "")
                LoadVwList()
                MsgBox("    员工删除成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工管理")                '显示提示信息
            End If
        End If
        ' Reached after a confirmed delete or a cancel, but not after a blocked delete, which
        ' exits earlier.
        EMPLOYEE.ReadOnly = False
        EMPLOYEE.Text = ""
        If EMPLOYEE.Focus = True Then
            ButtonX1.Enabled = True
            ButtonX2.Enabled = False
            ButtonX3.Enabled = False
        End If
    End Sub

    '从ListView控件中获得员工信息
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        ' Without the YUANGONGJIANDANG permission the fields are still filled by
        ' ItemSelectionChanged, but EMPLOYEE stays editable and the buttons keep their states.
        If MK.gongnenquanxian("YUANGONGJIANDANG") Then
            EMPLOYEE.ReadOnly = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = True
            ButtonX3.Enabled = True
            ButtonX4.Enabled = True
        End If
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' Also fires on deselection; then the fields keep the last staff shown.
        If Not e.IsSelected Then Exit Sub
        ' CType throws InvalidCastException if the item's Tag holds anything other than a DataRow.
        Dim row As DataRow = CType(e.Item.Tag, DataRow)
        ' Kept for the save and delete handlers, which build their conditions from it.
        GUIDE_ID = row("GUIDE_ID")
        EMPLOYEE.Text = row("GUIDE_NO").ToString
        xingming.Text = row("GUIDE_NAME").ToString
        ' Items are matched by display text; the loop does not stop, so the last match wins, and
        ' with no match the previous staff's job stays selected.
        For Each item As DevComponents.Editors.ComboItem In zhiwu_GRADE_ID.Items
            If item.Text = row("DUTIES_FIELD").ToString Then zhiwu_GRADE_ID.SelectedItem = item
        Next
        ' Val gives 0 for empty or non-numeric text, so an empty field selects the first item, and
        ' "-1" clears the selection.
        xingbie.SelectedIndex = Val(row("GENDER_FIELD").ToString)
        tel_FIELD.Text = row("TEL_FIELD").ToString
        gongzi.Value = Val(row("STAFF_WAGE").ToString)
        tongxin.Text = row("INSTANT_COMMUNICATIONS").ToString
        id_1.Text = row("ID_FIELD").ToString
        ' A DBNull or unparsable value leaves the previous staff's date in place.
        If IsDate(row("STAFF_DATE")) Then Date_of_birth.Value = row("STAFF_DATE")
        If IsDate(row("INTO_THE_STORE")) Then jingdian.Value = row("INTO_THE_STORE")
        E_mail.Text = row("E_MAIL").ToString
        Contact_Address.Text = row("ADDRESS_FIELD").ToString
        REMARKS_FIELD.Text = row("REMARKS_FIELD").ToString
        ' The codes and boxes as the save buttons write them.
        Select Case row("Commission_type").ToString
            ' An unknown or empty code matches no Case, so the radio buttons and amounts from the
            ' previous staff stay as they were.
            Case "0" : RadioButton1.Checked = True : Amount_1.Value = Val(row("Amount").ToString)
            Case "1" : RadioButton2.Checked = True : Amount_1.Value = Val(row("Amount").ToString)
            Case "2" : RadioButton3.Checked = True : Amount_1.Value = Val(row("Amount").ToString)
            ' The same A_fixed_amount column is loaded here into DoubleInput5 and, for consumption
            ' code 3, into DoubleInput2.
            Case "3" : RadioButton7.Checked = True : DoubleInput4.Value = Val(row("Amount").ToString) : DoubleInput5.Value = Val(row("A_fixed_amount").ToString)
        End Select
        Select Case row("Consumption_Category").ToString
            Case "0" : RadioButton6.Checked = True : DoubleInput1.Value = Val(row("Consumer_Commission").ToString)
            Case "1" : RadioButton5.Checked = True : DoubleInput1.Value = Val(row("Consumer_Commission").ToString)
            Case "2" : RadioButton8.Checked = True : DoubleInput1.Value = Val(row("Consumer_Commission").ToString)
            Case "3" : RadioButton4.Checked = True : DoubleInput3.Value = Val(row("Consumer_Commission").ToString) : DoubleInput2.Value = Val(row("A_fixed_amount").ToString)
        End Select
    End Sub

    '手动新建
    Private Sub ButtonX4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Only the number and name are cleared; the other inputs keep the previous staff's values
        ' and are saved with the new record unless changed.
        EMPLOYEE.ReadOnly = False
        EMPLOYEE.Focus()
        ButtonX1.Enabled = True
        ButtonX2.Enabled = False
        ButtonX3.Enabled = False
        EMPLOYEE.Text = ""
        xingming.Text = ""
    End Sub

#Region "固定日期"
    '1、充值业绩

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' None of these handlers tests Checked, so each runs on uncheck as well as on check. Code
        ' 0 shows Amount_1 under a ratio caption.
        Label24.Visible = True
        Amount_1.Visible = True
        Label23.Visible = False
        Label26.Visible = False
        Label24.Text = "提成比例："
        Label13.Visible = True
        DoubleInput5.Visible = False
        Label29.Visible = False
        DoubleInput4.Visible = False
        Label19.Text = "设置充值提成则对充值金额、充值服务金额、充积分金额同时按该提成。"
    End Sub
    ''' <summary>
    ''' Same layout as code 0 but with an amount caption and Label13 hidden.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Label24.Visible = True
        Amount_1.Visible = True
        Label23.Visible = False
        Label26.Visible = False
        Label13.Visible = False
        DoubleInput5.Visible = False
        Label29.Visible = False
        DoubleInput4.Visible = False
        Label24.Text = "金额提成："
        Label19.Text = "设置充值提成则对充值金额、充值服务金额、充积分金额同时按该提成。"
    End Sub

    '有问必答
    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click
        PhasedExplain.ShowDialog()
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ' Code 2 hides all amount inputs, although the save handlers still write Amount_1.Value
        ' for it.
        Label24.Visible = False
        Amount_1.Visible = False
        Label13.Visible = False
        Label23.Visible = False
        Label26.Visible = False
        DoubleInput5.Visible = False
        Label29.Visible = False
        DoubleInput4.Visible = False
        Label19.Text = "注意：分阶段提成范围请在分阶段提成范围中设置！"
    End Sub
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        ' Code 3 shows DoubleInput4 and DoubleInput5, the two inputs the save handlers read for
        ' this code, and hides Amount_1.
        Label23.Visible = True
        Label26.Visible = True
        Label24.Visible = True
        Amount_1.Visible = False
        Label13.Visible = True
        DoubleInput5.Visible = True
        Label29.Visible = True
        DoubleInput4.Visible = True
        Label24.Text = "固定提成："
        Label19.Text = "注意：[固定提成+超出部分按阶段提成]中设置金额固定提成意思为小于等于该金额！"
    End Sub

    '消费提成
    '1、项目业绩
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        ' Mirrors code 0 of the recharge group; Label19 keeps whatever text the recharge handlers
        ' last set.
        Label21.Visible = True
        DoubleInput1.Visible = True
        Label27.Visible = False
        Label12.Visible = False
        Label21.Text = "提成比例："
        Label20.Visible = True
        DoubleInput2.Visible = False
        Label28.Visible = False
        DoubleInput3.Visible = False
    End Sub
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Label21.Visible = True
        DoubleInput1.Visible = True
        Label27.Visible = False
        Label12.Visible = False
        Label21.Text = "金额提成："
        Label20.Visible = False
        DoubleInput2.Visible = False
        Label28.Visible = False
        DoubleInput3.Visible = False
    End Sub
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        ' Code 2 hides DoubleInput1, although its value is still written for this code.
        Label21.Visible = False
        DoubleInput1.Visible = False
        Label20.Visible = False
        Label27.Visible = False
        Label12.Visible = False
        DoubleInput2.Visible = False
        Label28.Visible = False
        DoubleInput3.Visible = False
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' Shows DoubleInput2 and DoubleInput3, read for consumption code 3, and rewrites Label19,
        ' which the recharge group also uses.
        Label27.Visible = True
        Label12.Visible = True
        Label21.Visible = True
        DoubleInput1.Visible = False
        Label20.Visible = True
        Label21.Text = "固定提成："
        DoubleInput2.Visible = True
        Label28.Visible = True
        DoubleInput3.Visible = True
        Label19.Text = "注意：[固定提成+超出部分按阶段提成]中设置金额固定提成意思为小于等于该金额！"
    End Sub
#End Region

    '退出
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' AW_HIDE combined with AW_BLEND, a 100 ms fade-out before the form closes.
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            oPointMoveTo = PointToScreen(New Point(e.X, e.Y))
            ' The click offset and the caption and border heights are subtracted from the
            ' pointer's screen point. Example: a press at (10, 5), a pointer at screen (300, 200),
            ' caption 23 and border 1 give the location (290, 171).
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        ' The press point is kept so later moves keep the same offset under the pointer.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Moving over PictureBox4 shows PictureBox5, which hides again on MouseLeave; both boxes
        ' run the close handler.
        PictureBox5.Visible = True
    End Sub

    '分阶段提成选项
    Sub jieduanxuanxian()
        ' The text is chosen by YUANGONGJIANDANG before FENJIEDUAN decides whether tishi is shown.
        If MK.gongnenquanxian("YUANGONGJIANDANG") Then
            tishi.Text = "免费版用户不能使用分阶段提成！"
        Else
            tishi.Text = "对不起，您是免费版用户不能使用员工建档功能！"
        End If
        ' Without FENJIEDUAN, codes 2 and 3 of both groups (RadioButton3, 7, 8 and 4) are
        ' disabled.
        If MK.gongnenquanxian("FENJIEDUAN") Then
            Label22.Visible = True
            tishi.Visible = False
            RadioButton3.Enabled = True
            RadioButton7.Enabled = True
            RadioButton8.Enabled = True
            RadioButton4.Enabled = True
        Else
            Label22.Visible = False
            tishi.Visible = True
            RadioButton3.Enabled = False
            RadioButton7.Enabled = False
            RadioButton8.Enabled = False
            RadioButton4.Enabled = False
        End If
    End Sub

    '员工建档选项
    Sub jiandangxuanxian()
        ' tishi is shared with jieduanxuanxian, so whichever routine runs later decides its text
        ' and visibility; without the permission it shows whatever text it last had.
        If MK.gongnenquanxian("YUANGONGJIANDANG") Then
            tishi.Text = "对不起，您是免费版用户不能使用员工建档功能！"
            tishi.Visible = False
            ButtonX4.Enabled = True
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
            ButtonX3.Enabled = True
        Else
            tishi.Visible = True
            ButtonX4.Enabled = False
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
            ButtonX3.Enabled = False
        End If
    End Sub

End Class
