Imports CallaFen

Public Class CommissionSetUp
    Dim mySQL1 As LanlaLinMySQlDb
    ''' <summary>
    ''' Settings table. LoadData reads only the first row that Find returns, and SaveSet inserts
    ''' only when there are no rows, so the table is used as a single settings row.
    ''' </summary>
    Dim myab As New CallaFen.CallaFen(CALNELIA.OleConn, "Commission_set_up")
    ''' <summary>
    ''' Range table. Each row has Initial_amount, End_money, Discount and discounts_ID, and
    ''' LoadVwList and the add, modify and delete handlers all go through this object.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "Trade_discounts")

    ''' <summary>
    ''' Copies the single settings row into the controls, then fills the range list from
    ''' Trade_discounts.
    ''' </summary>
    Private Sub CommissionSetUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
        LoadVwList()
    End Sub

    ''' <summary>
    ''' Reloads after saving so that the controls, the password box included, show what was decoded
    ''' from the stored row rather than what was typed.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        SaveSet()
        MsgBox("   员工提成设置修改成功！ ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "员工提成设置")
        LoadData()
    End Sub

    ''' <summary>
    ''' Builds a map from column name to value out of the controls. Each yes/no pair is saved from
    ''' its first button only, as "Y" when that button is checked and "N" otherwise; the three-way
    ''' choices store "1" to "3".
    ''' </summary>
    Sub SaveSet()
        Dim myht As New Hashtable
        Dim mydt As DataTable

        ' Read here only to choose between inserting and updating at the end.
        mydt = myab.Find("", "", "")
        Dim mypassword As String = ""
        If RadioButton5.Checked = True Then
            myht.Add("Recharge_amount", "Y")
        Else : myht.Add("Recharge_amount", "N")
        End If
        ' Arrears_to_select is added only for a checked box, so with none checked the key is
        ' missing from the map; LoadData shows any value other than 1 or 2 as the third box.
        If Openthebox1.Checked = True Then
            myht.Add("Arrears_to_select", "1")
        End If
        If Openthebox2.Checked = True Then
            myht.Add("Arrears_to_select", "2")
        End If
        If Openthebox3.Checked = True Then
            myht.Add("Arrears_to_select", "3")
        End If
        If RadioButton9.Checked = True Then
            myht.Add("Points_commission", "Y")
        Else : myht.Add("Points_commission", "N")
        End If

        If RadioButton11.Checked = True Then
            myht.Add("Project_commission", "Y")
        Else : myht.Add("Project_commission", "N")
        End If

        If RadioButton18.Checked = True Then
            myht.Add("Discount_commission", "Y")
        Else : myht.Add("Discount_commission", "N")
        End If
        If RadioButton2.Checked = True Then
            myht.Add("Multi_commission", "Y")
        Else : myht.Add("Multi_commission", "N")
        End If
        ' As with Arrears_to_select, no key is added when none of the three is checked, and
        ' LoadData shows unknown values as RadioButton13.
        If RadioButton7.Checked = True Then
            myht.Add("Commission_classification", "1")
        End If
        If RadioButton8.Checked = True Then
            myht.Add("Commission_classification", "2")
        End If
        If RadioButton13.Checked = True Then
            myht.Add("Commission_classification", "3")
        End If
        If RadioButton14.Checked = True Then
            myht.Add("Service_commission", "Y")
        Else : myht.Add("Service_commission", "N")
        End If

        If RadioButton16.Checked = True Then
            myht.Add("Manual_settlement", "Y")
        Else : myht.Add("Manual_settlement", "N")
        End If

        If RadioButton20.Checked = True Then
            myht.Add("Service_employees", "Y")
        Else : myht.Add("Service_employees", "N")
        End If

        ' Encodes the password as the first character's code plus 5, times 15, then a comma and
        ' the remaining characters. For example, "abc" has code 97, so (97+5)*15 = 1530 and the
        ' result is "1530,bc". A one-character password gives "1530,".
        If Me.xgpasssword.Text <> "" Then
            mypassword = ((Asc(Me.xgpasssword.Text.Trim) + 5) * 15).ToString + "," + Mid(Me.xgpasssword.Text.Trim, 2, Len(Me.xgpasssword.Text.Trim) - 1)
            If mypassword <> "" Then
                CALNELIA.ClearMark(mypassword)
            End If
        End If

        ' Written on every save, so saving with an empty box stores an empty password.
        myht.Add("Commission_Password", mypassword)
        ' With no settings row yet, the map is inserted; otherwise it is passed to Update with an
        ' empty condition.
        If mydt.Rows.Count <= 0 Then
            myab.Add(myht)
        Else
            myab.Update(myht, "")
        End If
        mydt = Nothing
        myht = Nothing

    End Sub
    ''' <summary>
    ''' Sets both buttons of each pair explicitly from the first settings row. When the table has no
    ''' rows, the controls keep their designer state.
    ''' </summary>
    Sub LoadData()
        Dim mydt As DataTable
        mydt = myab.Find("", "", "")
        If mydt.Rows.Count > 0 Then
            If mydt.Rows(0).Item("Recharge_amount").ToString = "Y" Then
                Me.RadioButton5.Checked = True
                Me.RadioButton6.Checked = False
            Else
                Me.RadioButton5.Checked = False
                Me.RadioButton6.Checked = True
            End If
            If mydt.Rows(0).Item("Arrears_to_select").ToString = "1" Then
                Me.Openthebox1.Checked = True
                Me.Openthebox2.Checked = False
                Me.Openthebox3.Checked = False
            ElseIf mydt.Rows(0).Item("Arrears_to_select").ToString = "2" Then
                Me.Openthebox1.Checked = False
                Me.Openthebox2.Checked = True
                Me.Openthebox3.Checked = False
            ElseIf mydt.Rows(0).Item("Arrears_to_select").ToString = "3" Then
                Me.Openthebox1.Checked = False
                Me.Openthebox2.Checked = False
                Me.Openthebox3.Checked = True
            Else
                Me.Openthebox1.Checked = False
                Me.Openthebox2.Checked = False
                Me.Openthebox3.Checked = True
            End If
            If mydt.Rows(0).Item("Points_commission").ToString = "Y" Then
                Me.RadioButton9.Checked = True
                Me.RadioButton10.Checked = False
            Else
                Me.RadioButton9.Checked = False
                Me.RadioButton10.Checked = True
            End If
            If mydt.Rows(0).Item("Project_commission").ToString = "Y" Then
                Me.RadioButton11.Checked = True
                Me.RadioButton12.Checked = False
            Else
                Me.RadioButton11.Checked = False
                Me.RadioButton12.Checked = True
            End If
            If mydt.Rows(0).Item("Discount_commission").ToString = "Y" Then
                Me.RadioButton18.Checked = True
                Me.RadioButton19.Checked = False
            Else
                Me.RadioButton18.Checked = False
                Me.RadioButton19.Checked = True
            End If
            If mydt.Rows(0).Item("Multi_commission").ToString = "Y" Then
                Me.RadioButton2.Checked = True
                Me.RadioButton1.Checked = False
            Else
                Me.RadioButton2.Checked = False
                Me.RadioButton1.Checked = True
            End If
            If mydt.Rows(0).Item("Commission_classification").ToString = "1" Then
                Me.RadioButton7.Checked = True
                Me.RadioButton8.Checked = False
                Me.RadioButton13.Checked = False
            ElseIf mydt.Rows(0).Item("Commission_classification").ToString = "2" Then
                Me.RadioButton7.Checked = False
                Me.RadioButton8.Checked = True
                Me.RadioButton13.Checked = False
            ElseIf mydt.Rows(0).Item("Commission_classification").ToString = "3" Then
                Me.RadioButton7.Checked = False
                Me.RadioButton8.Checked = False
                Me.RadioButton13.Checked = True
            Else
                Me.RadioButton7.Checked = False
                Me.RadioButton8.Checked = False
                Me.RadioButton13.Checked = True
            End If
            If mydt.Rows(0).Item("Service_commission").ToString = "Y" Then
                Me.RadioButton14.Checked = True
                Me.RadioButton15.Checked = False
            Else
                Me.RadioButton14.Checked = False
                Me.RadioButton15.Checked = True
            End If
            If mydt.Rows(0).Item("Manual_settlement").ToString = "Y" Then
                Me.RadioButton16.Checked = True
                Me.RadioButton17.Checked = False
            Else
                Me.RadioButton16.Checked = False
                Me.RadioButton17.Checked = True
            End If
            If mydt.Rows(0).Item("Service_employees").ToString = "Y" Then
                Me.RadioButton20.Checked = True
                Me.RadioButton21.Checked = False
            Else
                Me.RadioButton20.Checked = False
                Me.RadioButton21.Checked = True
            End If

            ' Reverses SaveSet's encoding: "1530,bc" gives 1530/15-5 = 97, which is "a", followed
            ' by "bc". An empty stored value splits into one empty piece, so the box is cleared.
            Dim Temp As String = mydt.Rows(0).Item("Commission_Password").ToString
            Dim Tempvector() As String = Temp.Split(CChar(","))
            Dim mi As Integer
            Dim tempcfg As String
            Dim tempcfg1 As String
            tempcfg = ""
            tempcfg1 = ""
            If Tempvector(0) <> "" Then
                tempcfg = Trim(Chr(CInt((CDbl(Tempvector(0)) / 15) - 5)))
            End If
            ' Splitting into at most two pieces keeps commas inside the rest of the password.
            ' "a,b" was stored as "1530,,b", which splits into "1530" and ",b" and rebuilds "a,b".
            Tempvector = Temp.Split(New Char() {CChar(",")}, 2)
            For mi = 0 To Tempvector.Length - 1
                If (mi <> 0) Then
                    If Tempvector(mi) <> "" Then
                        tempcfg1 = Tempvector(mi)
                    End If
                End If
            Next

            xgpasssword.Text = tempcfg + tempcfg1
        End If
    End Sub
    ''' <summary>
    ''' Adds a range only after three checks: the end is above zero, the start is not above the end,
    ''' and neither value already appears as a piece of a list item's text.
    ''' </summary>
    Private Sub newjian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newjian.Click
        If Me.zuizhongzhi.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
            Me.cushizhi1.Focus()
            Exit Sub
        End If
        If Me.cushizhi.Value > Me.zuizhongzhi.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
            Me.zuizhongzhi.Focus()
            Exit Sub
        End If
        If Me.Find1(cushizhi.Value.ToString) Then
            MsgBox("  已经有该初始值，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
            Me.zuizhongzhi.Focus()
            Exit Sub
        End If
        ' List text splits into the start, the label, and "=" followed by the end, so a bare end
        ' value here can match only an existing start amount.
        If Me.Find1(Me.zuizhongzhi.Value.ToString) Then
            MsgBox("  已经有该最终值，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
            Me.cushizhi1.Focus()
            Exit Sub
        End If
        Dim myht As New Hashtable
        myht.Add("Initial_amount", Me.cushizhi.Value)
        myht.Add("End_money", Me.zuizhongzhi.Value)
        myht.Add("Discount", Me.DISCOUNT_PERCENT.Value)
        ' The row is inserted first so that the lookup below can find it by its end amount and get
        ' its discounts_ID. The same map, now including that id, is then passed to
        ' CALNELIA.AddSQL.
        mydb.Add(myht)
        myht.Add("discounts_ID", GetFeileValue1("Trade_discounts", "discounts_ID", Me.zuizhongzhi.Value))
        CALNELIA.AddSQL("Trade_discounts", myht, "")
        LoadVwList()
        MsgBox("    商品折扣提成添加成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")

    End Sub
    ''' <summary>
    ''' Splits each item's text on "&lt;". For "100&lt;商品总金额&lt;=500" the pieces are "100", the
    ''' label and "=500". Returns True on any exact piece match anywhere in the list; Exit For
    ''' leaves only the inner loop, which does not change the result.
    ''' </summary>
    Public Function Find1(ByVal FieldName As String) As Boolean
        Dim Temp As Boolean = False
        For Each mLVI As ListViewItem In Me.ListViewEx1.Items
            Dim Tempvector() As String
            Tempvector = mLVI.Text.Split("<"c)

            For Each Tempvector1 As String In Tempvector
                If Tempvector1 = FieldName Then
                    Temp = True
                    Exit For
                End If
            Next
        Next
        Return Temp
    End Function
    ''' <summary>
    ''' Returns the first column of the first row whose End_money equals the given number, or "0"
    ''' when there is no such row. When several rows share that end amount, the first one returned
    ''' wins.
    ''' </summary>
    Public Function GetFeileValue1(ByVal TableName As String, ByVal FieldName As String, ByVal where As Double) As String
        Dim dt As DataTable, DB As CallaFen.CallaFen
        Dim tmpStr As String

        DB = New CallaFen.CallaFen(CALNELIA.OleConn, TableName)
        tmpStr = "0"
        ' Invariant culture keeps "." as the decimal separator in the condition. For example,
        ' 1234.5 stays "1234.5" even under a locale that would write "1234,5".
        dt = DB.Find(FieldName, "End_money=" + where.ToString(Globalization.CultureInfo.InvariantCulture), "")
        If dt.Rows.Count > 0 Then
            tmpStr = dt.Rows(0).Item(0).ToString
        End If
        dt = Nothing
        DB = Nothing
        Return tmpStr

    End Function


    ''' <summary>
    ''' Rebuilds the list from scratch. The item text format is what Find1 parses, and each Tag
    ''' holds the DataRow from which the selection handler reads the id and amounts.
    ''' </summary>
    Sub LoadVwList()

        Dim lvi As ListViewItem
        Dim i As Integer
        Dim dt As New DataTable
        '填充左边视图列表
        dt = mydb.Find("", "", "")
        ListViewEx1.Items.Clear()
        For i = 0 To dt.Rows.Count - 1

            lvi = New ListViewItem
            lvi.Text = dt.Rows(i)("Initial_amount").ToString + "<商品总金额<=" + dt.Rows(i)("End_money").ToString
            lvi.SubItems.Add(dt.Rows(i)("Discount"))
            lvi.Tag = dt.Rows(i)
            ListViewEx1.Items.Add(lvi)
        Next
        dt = Nothing
        lvi = Nothing

    End Sub


    ''' <summary>
    ''' Edits the range whose id was put into TextBoxX1 by the last list selection.
    ''' </summary>
    Private Sub Modifygai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modifygai.Click
        If Me.zuizhongzhi1.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
            Me.cushizhi1.Focus()
            Exit Sub
        End If
        If Me.zuizhongzhi1.Value < Me.cushizhi1.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
            Me.zuizhongzhi.Focus()
            Exit Sub
        End If
        ' Treats the edit as unchanged when the end (matched with its "=" prefix) and the start
        ' each appear somewhere in the list, and the typed discount equals the one loaded from the
        ' selected row. Val reads the leading number of that text.
        If Me.Find1("=" & Me.zuizhongzhi1.Value.ToString) And Me.Find1(Me.cushizhi1.Value.ToString) And Val(Me.NGRADE_NAME.Text) = Me.NDISCOUNT_PERCENT.Value Then
            MsgBox("  没有修改项，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
            Me.NDISCOUNT_PERCENT.Focus()
            Exit Sub
        End If
        Dim myht As New Hashtable
        myht.Add("Initial_amount", Me.cushizhi1.Value)
        myht.Add("End_money", Me.zuizhongzhi1.Value)
        myht.Add("Discount", Me.NDISCOUNT_PERCENT.Value)

        ' Both updates use the same id condition. The list is reloaded afterwards so that the Tags
        ' hold fresh rows.
        mydb.Update(myht, "discounts_ID=" + Me.TextBoxX1.Text.Trim)
        CALNELIA.UpdateSQL("Trade_discounts", myht, "discounts_ID=" + Me.TextBoxX1.Text.Trim, "", False)
        LoadVwList()
        MsgBox("    员工阶段提成信息修改成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")

    End Sub

    ''' <summary>
    ''' Also fires when an item is deselected, hence the count check. It fills TextBoxX1 and the
    ''' edit inputs, which Modifygai_Click and deletechu_Click depend on.
    ''' </summary>
    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then
            Me.TextBoxX1.Text = CType(sender.SelectedItems(0).tag, DataRow)("discounts_ID").ToString
            Me.SGRADE_NAME.Text = Me.ListViewEx1.SelectedItems(0).SubItems(0).Text
            Me.RGRADE_NAME.Text = Me.ListViewEx1.SelectedItems(0).SubItems(0).Text
            Me.NGRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Discount").ToString
            ' An empty start or end cell becomes 0, so a range with no end then fails the
            ' end-above-zero check in Modifygai_Click.
            If CType(sender.SelectedItems(0).tag, DataRow)("Initial_amount").ToString <> "" Then
                Me.cushizhi1.Value = CDbl(CType(sender.SelectedItems(0).tag, DataRow)("Initial_amount").ToString)
            Else
                Me.cushizhi1.Value = 0
            End If
            If CType(sender.SelectedItems(0).tag, DataRow)("End_money").ToString <> "" Then
                Me.zuizhongzhi1.Value = CDbl(CType(sender.SelectedItems(0).tag, DataRow)("End_money").ToString)
            Else
                Me.zuizhongzhi1.Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only after the user confirms with OK, deletes by the id of the last selected item, first
    ''' through mydb and then through CALNELIA.DeleteSQL, and then reloads the list.
    ''' </summary>
    Private Sub deletechu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletechu.Click
        If MsgBox("    您确定要删除该商品折扣！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "商品折扣提成设置") = MsgBoxResult.Ok Then
            mydb.Delete("discounts_ID=" + Me.TextBoxX1.Text.Trim)
            CALNELIA.DeleteSQL("Trade_discounts", "discounts_ID=" + Me.TextBoxX1.Text.Trim, "")
            LoadVwList()

            MsgBox("    按折扣提成删除成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "商品折扣提成设置")
        End If
    End Sub
End Class
