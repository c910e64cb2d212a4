' Handles the editing side of the staff screen. ButtonX1 creates a staff record, ButtonX2 updates
' it and ButtonX3 deletes it, each building its values from the form's inputs. Choosing a list row
' fills those inputs and sets GUIDE_ID, which the update and delete handlers then use, so a row
' must be selected before either is meaningful. The radio-button handlers switch which commission
' inputs are visible, and the commission codes they stand for must match between the save handlers
' and the row loader. Two permission checks decide which buttons and commission options are
' enabled.
Imports MySql.Data.MySqlClient
Imports LORRIDEX.MK

Partial Public Class Staff
    Inherits System.Windows.Forms.UserControl

#Region "建档"
    ''' <summary>
    ''' Validates the number and the name, and rejects a number that Find reports as already taken.
    ''' It then collects every field into a Hashtable keyed by column name.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If EMPLOYEE.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工编号！   ", MsgBoxStyle.Information, "员工管理")
            EMPLOYEE.Focus()
            Exit Sub
        End If
        ' Runs before the name check, so a duplicate number is reported even when the name is
        ' blank.
        If Me.Find(EMPLOYEE.Text) = True Then
            MsgBox("  已经有该员工编号，请重新输入！   ", MsgBoxStyle.Information, "员工管理")
            EMPLOYEE.Focus()
            Exit Sub
        End If
        If xingming.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工名称！   ", MsgBoxStyle.Information, "员工管理")
            xingming.Focus()
            Exit Sub
        End If
        Dim hs As Hashtable = New Hashtable
        hs.Add("GUIDE_NO", EMPLOYEE.Text)
        hs.Add("GUIDE_NAME", xingming.Text)
        ' Each position item's Tag is indexed by "Classified" and "Staff_ID". An empty position
        ' list stores empty strings instead.
        If zhiwu_GRADE_ID.Items.Count > 0 Then
            hs.Add("DUTIES_FIELD", zhiwu_GRADE_ID.SelectedItem.tag("Classified").ToString)
            hs.Add("Staff_ID", zhiwu_GRADE_ID.SelectedItem.tag("Staff_ID").ToString)
        Else
            hs.Add("DUTIES_FIELD", "")
            hs.Add("Staff_ID", "")
        End If

        ' Stores the gender choice as its index, which the row loader reads back with Val.
        hs.Add("GENDER_FIELD", xingbie.SelectedIndex)
        hs.Add("TEL_FIELD", tel_FIELD.Text)
        hs.Add("STAFF_WAGE", gongzi.Value)
        hs.Add("INSTANT_COMMUNICATIONS", tongxin.Text)
        hs.Add("ID_FIELD", id_1.Text)
        ' Dates are stored as text in the current culture's format, and the row loader parses them
        ' back only when IsDate accepts them.
        hs.Add("STAFF_DATE", Date_of_birth.Value.ToString)
        hs.Add("INTO_THE_STORE", jingdian.Value.ToString)
        hs.Add("E_MAIL", E_mail.Text)
        hs.Add("ADDRESS_FIELD", Contact_Address.Text)

        hs.Add("REMARKS_FIELD", REMARKS_FIELD.Text)
        ' Commission codes are 1→0 (ratio), 2→1 (amount), 3→2 (phased) and 7→3 (fixed plus phased,
        ' with DoubleInput4 and DoubleInput5). If no button is checked, neither key is added.
        If RadioButton1.Checked = True Then
            hs.Add("Commission_type", 0)
            hs.Add("Amount", Amount_1.Value)
        ElseIf RadioButton2.Checked = True Then
            hs.Add("Commission_type", 1)
            hs.Add("Amount", Amount_1.Value)
        ElseIf RadioButton3.Checked = True Then
            hs.Add("Commission_type", 2)
            hs.Add("Amount", Amount_1.Value)
        ElseIf RadioButton7.Checked = True Then
            hs.Add("Commission_type", 3)
            hs.Add("Amount", DoubleInput4.Value)
            hs.Add("A_fixed_amount", DoubleInput5.Value)
        End If
        ' Consumption codes follow the same scheme: 6→0, 5→1, 8→2 and 4→3. Code 3 takes its values
        ' from DoubleInput3 and DoubleInput2.
        If RadioButton6.Checked Then
            hs.Add("Consumption_Category", 0)
            hs.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton5.Checked Then
            hs.Add("Consumption_Category", 1)
            hs.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton8.Checked Then
            hs.Add("Consumption_Category", 2)
            hs.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton4.Checked Then
            hs.Add("Consumption_Category", 3)
            hs.Add("Consumer_Commission", DoubleInput3.Value)
            ' Uses the indexer rather than Add because commission code 3 may already have added
            ' A_fixed_amount, and Add would throw on a duplicate key. With both codes set to 3,
            ' DoubleInput2 replaces DoubleInput5, so the later value wins.
            hs("A_fixed_amount") = DoubleInput2.Value
        End If
        mydb.Add(hs)
        ' GUIDE_ID is looked up by the entered number only after mydb.Add, and only then added to
        ' the values passed to MK.AddSQL. Single quotes are doubled for the SQL literal, so O'Neil
        ' becomes O''Neil.
        hs.Add("GUIDE_ID", MK.GetFeileValue("Shopping_Guide", "GUIDE_ID", "GUIDE_NO='" & EMPLOYEE.Text.Replace("'", "''") & "'"))
        MK.AddSQL("SHOPPING_GUIDE", hs, "")
        ' Reloads the list so the new record appears. The inputs are left as they are, so the next
        ' record starts from these values.
        Me.LoadVwList()
        MsgBox("    员工信息(" & xingming.Text & ")新建成功！" & vbCrLf & vbCrLf & "    点击【确定】后，可以继续新建员工信息！   ", MsgBoxStyle.Information, "员工信息")

    End Sub

#End Region

#Region "修改"
    ''' <summary>
    ''' Builds the same column table as the create handler, without the number-uniqueness check. The
    ''' number box is read-only while a row is selected.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If xingming.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工名称！   ", MsgBoxStyle.Information, "员工管理")
            xingming.Focus()
            Exit Sub
        End If
        Dim hs As Hashtable = New Hashtable
        hs.Add("GUIDE_NO", EMPLOYEE.Text)
        hs.Add("GUIDE_NAME", xingming.Text)
        If zhiwu_GRADE_ID.Items.Count > 0 Then
            hs.Add("DUTIES_FIELD", zhiwu_GRADE_ID.SelectedItem.tag("Classified").ToString)
            hs.Add("Staff_ID", zhiwu_GRADE_ID.SelectedItem.tag("Staff_ID").ToString)
        Else
            hs.Add("DUTIES_FIELD", "")
            hs.Add("Staff_ID", "")
        End If
        hs.Add("GENDER_FIELD", xingbie.SelectedIndex)
        hs.Add("TEL_FIELD", tel_FIELD.Text)
        hs.Add("STAFF_WAGE", gongzi.Value)
        hs.Add("INSTANT_COMMUNICATIONS", tongxin.Text)
        hs.Add("ID_FIELD", id_1.Text)
        hs.Add("STAFF_DATE", Date_of_birth.Value.ToString)
        hs.Add("INTO_THE_STORE", jingdian.Value.ToString)
        hs.Add("E_MAIL", E_mail.Text)
        hs.Add("ADDRESS_FIELD", Contact_Address.Text)

        hs.Add("REMARKS_FIELD", REMARKS_FIELD.Text)
        If RadioButton1.Checked = True Then
            hs.Add("Commission_type", 0)
            hs.Add("Amount", Amount_1.Value)
        ElseIf RadioButton2.Checked = True Then
            hs.Add("Commission_type", 1)
            hs.Add("Amount", Amount_1.Value)
        ElseIf RadioButton3.Checked = True Then
            hs.Add("Commission_type", 2)
            hs.Add("Amount", Amount_1.Value)
        ElseIf RadioButton7.Checked = True Then
            hs.Add("Commission_type", 3)
            hs.Add("Amount", DoubleInput4.Value)
            hs.Add("A_fixed_amount", DoubleInput5.Value)
        End If
        If RadioButton6.Checked Then
            hs.Add("Consumption_Category", 0)
            hs.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton5.Checked Then
            hs.Add("Consumption_Category", 1)
            hs.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton8.Checked Then
            hs.Add("Consumption_Category", 2)
            hs.Add("Consumer_Commission", DoubleInput1.Value)
        ElseIf RadioButton4.Checked Then
            hs.Add("Consumption_Category", 3)
            hs.Add("Consumer_Commission", DoubleInput3.Value)
            hs("A_fixed_amount") = DoubleInput2.Value
        End If

        ' Keys the update on GUIDE_ID from the last selected row, not on the number in the form.
        mydb.Update(hs, "GUIDE_ID=" & GUIDE_ID)
        MK.UpdateSQL("Shopping_Guide", hs, "GUIDE_ID=" & GUIDE_ID, "", False)
        Me.LoadVwList()
        MsgBox("    员工信息修改成功！   ", MsgBoxStyle.Information, "员工管理")
        ' Returns the form to create mode. The button states are switched only when Focus
        ' succeeds; Control.Focus returns False when the box cannot take focus.
        Me.EMPLOYEE.ReadOnly = False
        EMPLOYEE.Text = ""
        If EMPLOYEE.Focus Then
            ButtonX1.Enabled = True
            ButtonX2.Enabled = False
            Me.ButtonX3.Enabled = False
        End If
    End Sub
#End Region

#Region "删除"
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Deletion is blocked when any DEAL_DETAIL row carries this staff name. The check uses the
        ' name currently typed in xingming, not GUIDE_ID.
        If MK.GetFeileValue("DEAL_DETAIL", "SHOPPING_GUIDE_NAME", "SHOPPING_GUIDE_NAME='" & xingming.Text.Replace("'", "''") & "'") <> "" Then
            MsgBox("    该员工已有业绩，不能删除！   ", MsgBoxStyle.Information, "员工管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该员工！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "员工管理") = MsgBoxResult.Ok Then
            ' Removes the row by the GUIDE_ID from the last selection.
            mydb.Delete("GUIDE_ID=" & GUIDE_ID)
            MK.DeleteSQL("Shopping_Guide", "GUIDE_ID=" & GUIDE_ID, "")
            Me.LoadVwList()
            MsgBox("    员工删除成功！   ", MsgBoxStyle.Information, "员工管理")
        End If
        ' Runs whether or not the deletion was confirmed, so Cancel also returns the form to
        ' create mode.
        Me.EMPLOYEE.ReadOnly = False
        EMPLOYEE.Text = ""
        If EMPLOYEE.Focus Then
            ButtonX1.Enabled = True
            ButtonX2.Enabled = False
            Me.ButtonX3.Enabled = False
        End If
    End Sub
#End Region

#Region "选中行--"
    ''' <summary>
    ''' Switches to edit mode only when the YUANGONGJIANDANG permission holds. Otherwise the buttons
    ''' keep the states set by jiandangxuanxian.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        If MK.gongnenquanxian("YUANGONGJIANDANG") Then
            EMPLOYEE.ReadOnly = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = True
            ButtonX3.Enabled = True
            ButtonX4.Enabled = True
        End If
    End Sub
#End Region

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' Also fires on deselection; then the fields keep the last staff shown.
        If Not e.IsSelected Then Exit Sub
        ' Expects each list item's Tag to hold its DataRow; CType throws for anything else.
        Dim row As DataRow = CType(e.Item.Tag, DataRow)
        ' Shared with the update and delete handlers, which key on this value.
        GUIDE_ID = row("GUIDE_ID")
        EMPLOYEE.Text = row("GUIDE_NO").ToString
        xingming.Text = row("GUIDE_NAME").ToString
        ' Matches the stored DUTIES_FIELD against each item's text, not its Tag. With no match,
        ' the previous selection stays; with several matches, the last one wins.
        For Each item As DevComponents.Editors.ComboItem In zhiwu_GRADE_ID.Items
            If item.Text = row("DUTIES_FIELD").ToString Then zhiwu_GRADE_ID.SelectedItem = item
        Next
        ' Val turns an empty or non-numeric value into 0, so such rows show the first gender and a
        ' zero wage.
        xingbie.SelectedIndex = Val(row("GENDER_FIELD").ToString)
        tel_FIELD.Text = row("TEL_FIELD").ToString
        gongzi.Value = Val(row("STAFF_WAGE").ToString)
        tongxin.Text = row("INSTANT_COMMUNICATIONS").ToString
        id_1.Text = row("ID_FIELD").ToString
        If IsDate(row("STAFF_DATE")) Then Date_of_birth.Value = row("STAFF_DATE")
        If IsDate(row("INTO_THE_STORE")) Then jingdian.Value = row("INTO_THE_STORE")
        E_mail.Text = row("E_MAIL").ToString
        Contact_Address.Text = row("ADDRESS_FIELD").ToString
        REMARKS_FIELD.Text = row("REMARKS_FIELD").ToString
        ' The codes and boxes as the save buttons write them.
        Select Case row("Commission_type").ToString
            ' Checking a radio button raises its CheckedChanged handler, which sets the matching
            ' input layout. An unknown or empty code leaves the previous choice and amounts on
            ' screen.
            Case "0" : RadioButton1.Checked = True : Amount_1.Value = Val(row("Amount").ToString)
            Case "1" : RadioButton2.Checked = True : Amount_1.Value = Val(row("Amount").ToString)
            Case "2" : RadioButton3.Checked = True : Amount_1.Value = Val(row("Amount").ToString)
            ' Code 3 reads Amount and A_fixed_amount into the fixed-plus-phased boxes. Because one
            ' column serves both groups, consumption code 3 loads the same A_fixed_amount into
            ' DoubleInput2.
            Case "3" : RadioButton7.Checked = True : DoubleInput4.Value = Val(row("Amount").ToString) : DoubleInput5.Value = Val(row("A_fixed_amount").ToString)
        End Select
        Select Case row("Consumption_Category").ToString
            Case "0" : RadioButton6.Checked = True : DoubleInput1.Value = Val(row("Consumer_Commission").ToString)
            Case "1" : RadioButton5.Checked = True : DoubleInput1.Value = Val(row("Consumer_Commission").ToString)
            Case "2" : RadioButton8.Checked = True : DoubleInput1.Value = Val(row("Consumer_Commission").ToString)
            Case "3" : RadioButton4.Checked = True : DoubleInput3.Value = Val(row("Consumer_Commission").ToString) : DoubleInput2.Value = Val(row("A_fixed_amount").ToString)
        End Select
    End Sub

#Region "新建"
    ''' <summary>
    ''' Clears only the number and the name. Every other input keeps the last shown staff's values,
    ''' which the next save will write.
    ''' </summary>
    Private Sub ButtonX4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.EMPLOYEE.ReadOnly = False
        EMPLOYEE.Focus()
        ButtonX1.Enabled = True
        ButtonX2.Enabled = False
        ButtonX3.Enabled = False
        Me.EMPLOYEE.Text = ""
        Me.xingming.Text = ""
    End Sub
#End Region

    ''' <summary>
    ''' None of these handlers tests Checked, so each also runs when its button is being cleared.
    ''' The layout left on screen comes from whichever handler runs last.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Label24.Visible = True
        Amount_1.Visible = True
        Label23.Visible = False
        Label26.Visible = False

        ' Shares the Amount_1 box with RadioButton2; only the caption changes between ratio and
        ' amount.
        Label24.Text = "提成比例："

        Label13.Visible = True
        DoubleInput5.Visible = False
        Label29.Visible = False
        DoubleInput4.Visible = False

        Label19.Text = "设置充值提成则对充值金额、充值服务金额、充积分金额同时按该提成。"
    End Sub

    ''' <summary>
    ''' Same layout as ratio mode except that Label13 is hidden.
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

    ''' <summary>
    ''' Opens the PhasedExplain form modally.
    ''' </summary>
    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click
        PhasedExplain.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hides every commission input. The save handlers still write Amount_1.Value as Amount for
    ''' this code.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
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

    ''' <summary>
    ''' Shows DoubleInput4 and DoubleInput5, which the save handlers store as Amount and
    ''' A_fixed_amount for code 3.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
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

    ''' <summary>
    ''' Uses the same layout for the consumption group as RadioButton1 does for the commission
    ''' group.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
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

    ''' <summary>
    ''' Same as RadioButton6 except for the caption and the hidden Label20.
    ''' </summary>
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

    ''' <summary>
    ''' Hides all consumption inputs. The save handlers still store DoubleInput1 for code 2.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        Label21.Visible = False
        DoubleInput1.Visible = False
        Label20.Visible = False
        Label27.Visible = False
        Label12.Visible = False
        DoubleInput2.Visible = False
        Label28.Visible = False
        DoubleInput3.Visible = False
    End Sub

    ''' <summary>
    ''' Hides DoubleInput1 and shows DoubleInput3 and DoubleInput2, the values the save handlers use
    ''' for code 3. It also writes the shared Label19 text.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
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

    ''' <summary>
    ''' The FENJIEDUAN permission decides whether the four phased options (RadioButton3,
    ''' RadioButton7, RadioButton8 and RadioButton4) can be chosen. tishi is shown only when they
    ''' are disabled.
    ''' </summary>
    Public Sub jieduanxuanxian()
        If MK.gongnenquanxian("YUANGONGJIANDANG") Then

            tishi.Text = "免费版用户不能使用分阶段提成！"
        Else

            tishi.Text = "对不起，您是免费版用户不能使用员工建档功能！"
        End If

        If MK.gongnenquanxian("FENJIEDUAN") Then
            tishi.Visible = False
            RadioButton3.Enabled = True
            RadioButton7.Enabled = True
            RadioButton8.Enabled = True
            RadioButton4.Enabled = True
        Else
            tishi.Visible = True
            RadioButton3.Enabled = False
            RadioButton7.Enabled = False
            RadioButton8.Enabled = False
            RadioButton4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables all four buttons together according to YUANGONGJIANDANG, including
    ''' update and delete before any row is selected.
    ''' </summary>
    Public Sub jiandangxuanxian()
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
