' Handles the gift side of a member's package recharge. DataGridViewX6 lists the gifted packages,
' with amount in column 2, visits in column 3 and the package group ID in column 5. DataGridViewX5
' lists the gifted service items. Items come in either from the taocanxuanze2 dialog or from a
' typed number, and a typed item is accepted only if its group is one of the X6 packages and it is
' not already listed. Cell edits are normalised and the gift total is recomputed. The save methods
' write every X6 row locally through CallaFen and remotely through MK. Several helpers report
' results through shared fields (TAOCANZS, zscishu, zsjinge, panduanzstaocan, BHNOZS, zsqcf),
' which the caller must read right after the call.
Imports CallaFen
Imports System.Drawing.Drawing2D

Imports Microsoft.Office.Interop.Excel.XlHAlign


Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    Private Sub DataGridViewX6_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX6.CellValueChanged
        ' The edited column and row are stored in shared fields; the visit branch below uses
        ' zshang to name the package and to reset the cell.
        zsdanlie = e.ColumnIndex
        zshang = e.RowIndex
        ' Holds each cell value as text before CDbl converts it for the running sum.
        Dim giftAmount As String = 0
        If DataGridViewX6.Rows.Count > 0 Then
            If zsdanlie = 2 Then '赠送金额
                qudiaobuguifanzzs2(2, zshang) '替换不规范字符'
                ' The total is rebuilt from every row, not adjusted by the one change, so a row
                ' whose amount was cleared to 0 drops out correctly; e.g. rows 10 and 4.5 give
                ' 14.5.
                zengsongjinge.Text = 0
                For i = 0 To DataGridViewX6.Rows.Count - 1
                    giftAmount = DataGridViewX6.Item(2, i).Value
                    ' Val reads back the partial sum from the label text, and each step is rounded
                    ' to two decimals.
                    zengsongjinge.Text = Math.Round(Val(zengsongjinge.Text) + CDbl(giftAmount), 2)
                Next
            ElseIf zsdanlie = 3 Then '赠送次数
                qudiaobuguifanzzs2(3, zshang) '替换不规范字符'
                If DataGridViewX5.Rows.Count > 0 Then
                    ' A negative result from zschaxuncishu means the gift services below use
                    ' more visits than were typed. The message is shown and the cell is set
                    ' back to the visits used (zssum2).
                    If zschaxuncishu(-1) >= 0 Then
                        zhuangtailan.Text = "您的套餐(" & DataGridViewX6.Item(1, zshang).Value & ")总次数还剩余：" & zschaxuncishu(-1) & "次"
                        zhuangtailan.ForeColor = System.Drawing.Color.Blue
                    Else
                        MsgBox("   输入套餐(" & DataGridViewX6.Item(1, zshang).Value & ")购买次数不足，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
                        DataGridViewX6.Item(3, zshang).Value = zssum2
                    End If

                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs each time a cell of DataGridViewX6 enters edit mode; any failing cast, such as for a
    ''' non-text editing control, is caught and ignored.
    ''' </summary>
    Private Sub DataGridViewX6_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX6.EditingControlShowing
        Try


            ' Marks DataGridViewX6 as the grid being edited, since the shared key handler and
            ' state may serve more than one grid.
            fuwuliebie = "DataGridViewX6"
            Dim textBox1 As TextBox = CType(CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl, TextBox)
            Dim cells As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            cells.SelectAll()
            ' The grid reuses its editing control, so the handler is removed before it is added
            ' again; otherwise each edit would attach another copy and every key press would run
            ' Cells_KeyPress several times.
            RemoveHandler cells.KeyPress, AddressOf Cells_KeyPress
            AddHandler cells.KeyPress, AddressOf Cells_KeyPress
            Dim e1 As New EventHandler(AddressOf control_TextChanged)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Tidies the typed text in cell (column a, row b) of DataGridViewX6 into a plain number; b =
    ''' -1 (a header row) leaves everything unchanged.
    ''' </summary>
    Public Sub qudiaobuguifanzzs2(ByVal a As Integer, ByVal b As Integer)
        Dim c As Integer
        Dim d As String '用于存放现有的输入字符'

        Dim z As Integer = 0
        Dim a1 As Integer
        a1 = DataGridViewX6.Rows.Count
        If b <> -1 Then
            ' d keeps the text as typed; the later minus check searches d, not the already
            ' rewritten cell.
            d = DataGridViewX6.Item(a, b).Value
            If InStr(DataGridViewX6.Item(a, b).Value, ".") > 0 Then '判断是否为小数点

                Dim parts() As String '用将字符串以.符号来分隔'

                parts = d.Split(".")
                ' Only the first two parts are looked at: "-.5" becomes "-0.5", ".5" becomes
                ' "0.5", and "12." loses its trailing dot to become "12".
                If parts(0) = "-" And parts(1).Length > 0 Then '处理，由于输入小数点后面带有负号' 
                    DataGridViewX6.Item(a, b).Value = "-0." + parts(1)
                ElseIf parts(0) = "" And parts(1).Length > 0 Then '处理当只有单一的小数点的情况', 
                    DataGridViewX6.Item(a, b).Value = "0." + parts(1)
                ElseIf parts(1).Length <= 0 Then '如果输入后面带有小数点,帮助将小数点删除'
                    DataGridViewX6.Item(a, b).Value = Mid(DataGridViewX6.Item(a, b).Value, 1, Len(DataGridViewX6.Item(a, b).Value) - 1)
                End If
            Else
                ' Counts the "0" characters from position 2 on, since InStr starts at c + 1 each
                ' pass; a single leading zero is therefore not counted.
                c = 1
                While c <> 0
                    c += 1
                    c = InStr(c, d, "0", CompareMethod.Text)
                    If c <> 0 Then
                        z += 1
                    End If
                End While
                ' Any counted zero makes the value go through Val, which drops leading zeros:
                ' "007" gives 7, while "10" stays 10.
                If z >= 1 Then
                    DataGridViewX6.Item(a, b).Value = Val(DataGridViewX6.Item(a, b).Value) '判断输入的0的数量是否大于1，大于1的都属于错误的格式。
                End If
            End If
            ' An empty cell compares equal to Nothing here; empty text, a bare "-", a bare "." and
            ' "-0" all become 0.
            If DataGridViewX6.Item(a, b).Value = Nothing Then '如不写这个程序，如果删除最后一个数时会中断,转换成0以保证程序正常运行。
                DataGridViewX6.Item(a, b).Value = 0
            ElseIf DataGridViewX6.Item(a, b).Value.ToString = "-" Then
                DataGridViewX6.Item(a, b).Value = 0
            ElseIf DataGridViewX6.Item(a, b).Value.ToString = "." Then
                DataGridViewX6.Item(a, b).Value = 0
            ElseIf DataGridViewX6.Item(a, b).Value.ToString = "-0" Then
                DataGridViewX6.Item(a, b).Value = 0
            End If

            ' Counts minus signs after the first character of the typed text; "-5" passes with a
            ' count of 0, while "5-3" or "--5" shows the format message and sets the cell to 0.
            If InStr(DataGridViewX6.Item(a, b).Value, "-") > 0 Then
                c = 1
                z = 0
                While c <> 0
                    c += 1
                    c = InStr(c, d, "-", CompareMethod.Text)
                    If c <> 0 Then
                        z += 1
                    End If
                End While
                If z >= 1 Then
                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    zhuangtailan.Text = "输入格式错误，请重新输入！"
                    zhuangtailan.ForeColor = System.Drawing.Color.Blue
                    DataGridViewX6.Item(a, b).Value = 0
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Saves each X6 row as a gift record in Package_table: a new record if the member has no
    ''' earlier gift for that package group, otherwise an update that adds the new amount and visits
    ''' to the stored ones.
    ''' </summary>
    Public Sub SaveZENGSONG() '保存赠送项目状态首先更新再增加

        Dim packageTable As New CallaFen.CallaFen(MK.OleConn, "Package_table") '赠送记录方法。 
        Dim ht As Hashtable
        For Each dr As DataGridViewRow In DataGridViewX6.Rows

            ' Sets TAOCANZS, zsjinge and zscishu for this package and member; they must be read
            ' before the next row's call overwrites them.
            zengsongcongfuxiang(dr.Cells(5).Value, CurrMember("Member_ID")) '根据套餐ID在历史中查询是否已经赠送过金额与次数并插入变量。

            If TAOCANZS = False Then

                ht = New Hashtable '如果历史中没有赠送过则新增一条记录

                ht.Add("PRODUCT_GROUP_ID", dr.Cells(5).Value)
                ht.Add("Package_HISTORY_NO", FormNo)
                ht.Add("Member_ID", CurrMember("Member_ID").ToString)
                ht.Add("FW_Number", dr.Cells(0).Value.ToString)
                ht.Add("GROUP_NAME", dr.Cells(1).Value)
                ht.Add("Subscription_money", dr.Cells(2).Value)
                ht.Add("Package_number_of", dr.Cells(3).Value)
                If dr.Cells(4).Value <> Nothing Then '添加是否为空的判断
                    ht.Add("Remarks", dr.Cells(4).Value)
                Else
                    ht.Add("Remarks", "")
                End If

                ht.Add("Recharge_classification", "赠送")
                ' Only cross-branch members ("跨店会员") get Branch_Office1 on the local row.
                If myMemberType = "跨店会员" Then
                    ht.Add("Branch_Office1", CurrMember("Branch_Office").ToString)
                End If

                ' The local insert happens before Package_ID is added, so only the MK.AddSQL copy
                ' carries the ID taken from Package_table after that insert.
                packageTable.Add(ht)
                ht.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_table", ht, CurrMember("Branch_Office"))
                Else
                    MK.AddSQL("Package_table", ht, "")
                End If
            Else '如果历史中已经赠送中则更新其赠送次数与金额

                ht = New Hashtable

                ' Example: a stored gift of 50 and 3 visits plus a row of 20 and 2 writes 70 and
                ' 5.
                ht.Add("Subscription_money", CDbl(dr.Cells(2).Value) + zsjinge)
                ht.Add("Package_number_of", CLng(dr.Cells(3).Value) + zscishu)

                If myMemberType = "跨店会员" Then

                    ' Cross-branch members are updated only through MK.UpdateSQL with their
                    ' branch; the local packageTable.Update runs only for members of this shop.
                    MK.UpdateSQL("Package_table", ht, "PRODUCT_GROUP_ID=" & dr.Cells(5).Value & "and Member_ID= '" & CurrMember("Member_ID") & "'and Recharge_classification='赠送'", CurrMember("Branch_Office"), True)


                Else

                    packageTable.Update(ht, "PRODUCT_GROUP_ID=" & dr.Cells(5).Value & "and Member_ID='" & CurrMember("Member_ID") & "'and Recharge_classification='赠送'")

                    MK.UpdateSQL("Package_table", ht, "PRODUCT_GROUP_ID=" & dr.Cells(5).Value & " and Member_ID= '" & CurrMember("Member_ID") & "'and Recharge_classification='赠送'", "", False)

                End If

            End If

        Next
        packageTable = Nothing
        ht = Nothing
    End Sub
    ''' <summary>
    ''' Appends one Package_Schedule entry per X6 row, adding member number and name, guide name,
    ''' operator and the current time to the package fields.
    ''' </summary>
    Public Sub SaveZENGSONGcong() '保存赠送项目状态首先更新再增加

        Dim packageSchedule As New CallaFen.CallaFen(MK.OleConn, "Package_Schedule") '历史赠送进度表。

        Dim ht As Hashtable
        For Each dr As DataGridViewRow In DataGridViewX6.Rows
            ht = New Hashtable
            ht.Add("PRODUCT_GROUP_ID", dr.Cells(5).Value)
            ht.Add("Package_HISTORY_NO", FormNo)
            ht.Add("Member_ID", CurrMember("Member_ID").ToString)
            ht.Add("MEMBER_NO", CurrMember("MEMBER_NO").ToString)
            ht.Add("MEMBER_NAME", CurrMember("MEMBER_NAME").ToString)
            ht.Add("FW_Number", dr.Cells(0).Value.ToString)
            ht.Add("GROUP_NAME", dr.Cells(1).Value)
            ht.Add("Subscription_money", dr.Cells(2).Value)
            ht.Add("Package_number_of", dr.Cells(3).Value)

            If dr.Cells(4).Value <> Nothing Then '添加是否为空的判断
                ht.Add("Remarks", dr.Cells(4).Value)
            Else
                ht.Add("Remarks", "")
            End If
            ht.Add("Recharge_classification", "赠送")

            ' The guide name comes from the Tag of the selected guide item, so a guide is expected
            ' to be selected.
            ht.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
            ht.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
            ht.Add("data", Now.ToString)
            If myMemberType = "跨店会员" Then
                ht.Add("Branch_Office1", CurrMember("Branch_Office").ToString)
            End If
            packageSchedule.Add(ht)
            ' As in SaveZENGSONG, Package_ID is read from Package_table after the local insert and
            ' goes only to the MK.AddSQL row.
            ht.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
            If myMemberType = "跨店会员" Then
                MK.AddSQL("Package_Schedule", ht, CurrMember("Branch_Office"))
            Else
                MK.AddSQL("Package_Schedule", ht, "")
            End If

        Next
        packageSchedule = Nothing
        ht = Nothing
    End Sub

    ''' <summary>
    ''' Searches the cached rows in bccf for an earlier gift ("赠送") of package group feileiID to
    ''' member huiyuanID; column 0 holds the group, column 1 the member, column 6 the amount and
    ''' column 7 the visits.
    ''' </summary>
    Public Sub zengsongcongfuxiang(ByVal feileiID As Integer, ByVal huiyuanID As Integer)
        ' Cleared first so a miss reports False; when bccf exists but nothing matches, zscishu and
        ' zsjinge keep their old values, and SaveZENGSONG then ignores them.
        TAOCANZS = False
        If bccf Is Nothing Then
            zscishu = 0
            zsjinge = 0
        Else

            Dim NO As Integer
            ' UBound with no dimension argument gives the upper bound of the first dimension, so
            ' every cached row is checked.
            NO = UBound(bccf)

            For a = 0 To NO
                ' The loop does not stop at a match, so if several rows match, the last one sets
                ' the values.
                If bccf(a, 1) = huiyuanID.ToString And bccf(a, 0) = feileiID.ToString And bccf(a, 10) = "赠送" Then  ''该会员已经赠送过项目
                    zscishu = CInt(bccf(a, 7))
                    zsjinge = CDbl(bccf(a, 6))
                    TAOCANZS = True '该会员已经赠送过项目
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Records each X6 row in Package_HISTORY locally and through MK.AddSQL; nothing happens when
    ''' the grid is empty.
    ''' </summary>
    Public Sub SaveZENGSONGmingxi() '保存赠送项目状态首先更新再增加

        Dim packageHistory As New CallaFen.CallaFen(MK.OleConn, "Package_HISTORY") '历史赠送表。
        Dim ht As Hashtable
        If DataGridViewX6.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DataGridViewX6.Rows
                ht = New Hashtable
                ht.Add("PRODUCT_GROUP_ID", dr.Cells(5).Value)
                ht.Add("Package_HISTORY_NO", FormNo)
                ht.Add("Member_ID", CurrMember("Member_ID").ToString)
                ht.Add("FW_Number", dr.Cells(0).Value.ToString)
                ht.Add("GROUP_NAME", dr.Cells(1).Value)
                ht.Add("Subscription_money", dr.Cells(2).Value)
                ht.Add("Package_number_of", dr.Cells(3).Value)

                If dr.Cells(4).Value <> Nothing Then '添加是否为空的判断
                    ht.Add("Remarks", dr.Cells(4).Value)
                Else
                    ht.Add("Remarks", "")
                End If


                ht.Add("Recharge_classification", "赠送")

                '获得导购员编号和姓名
                If SHOPPING_GUIDE_ID.Items.Count > 0 Then
                    ht.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
                    ht.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
                End If
                ' Package_DATE receives FormNo, the same value as Package_HISTORY_NO.
                ht.Add("Package_DATE", FormNo)
                ht.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
                If myMemberType = "跨店会员" Then
                    ht.Add("Branch_Office1", CurrMember("Branch_Office").ToString)
                End If
                packageHistory.Add(ht)
                ht.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_table", ht, CurrMember("Branch_Office"))
                Else
                    MK.AddSQL("Package_table", ht, "")
                End If

            Next
        End If
        packageHistory = Nothing
        ht = Nothing
    End Sub


    ''' <summary>
    ''' Passes the package groups already in X6 and the service numbers already in X5 to the dialog
    ''' before showing it; the items the user picks come back through the taocanzengsong event.
    ''' </summary>
    Private Sub ButtonX18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX18.Click
        '添加对话框传过来的数据到表格处理方法。

        taocanxuanze2.Showtaocan(zsLocaltaocan(), zschongfuxuanze())

        taocanxuanze2.ShowDialog()


    End Sub
    ''' <summary>
    ''' Joins the column 0 product numbers of X5 with commas. The text is built with a leading comma
    ''' that Mid then drops: rows "P1" and "P2" give ",P1,P2", returned as "P1,P2". An empty grid
    ''' returns an empty string.
    ''' </summary>
    Public Function zschongfuxuanze() As String
        Dim rs As String = ""
        If DataGridViewX5.Rows.Count > 0 Then
            For i = 0 To DataGridViewX5.Rows.Count - 1
                rs = rs & "," & DataGridViewX5(0, i).Value.ToString
            Next
        End If
        Return Mid(rs, 2, rs.Length)
    End Function
    ''' <summary>
    ''' Builds the same comma list from column 5 of X6, the package group IDs; chaxunzsxiangmu also
    ''' uses it to test whether a service belongs to a listed package.
    ''' </summary>
    Public Function zsLocaltaocan() As String
        Dim rs As String = ""
        If DataGridViewX6.Rows.Count > 0 Then
            For i = 0 To DataGridViewX6.Rows.Count - 1
                rs = rs & "," & DataGridViewX6(5, i).Value.ToString
            Next
        End If
        Return Mid(rs, 2, rs.Length)
    End Function


    ''' <summary>
    ''' Keeps the raw list in zengsongtaocanNO and adds one X5 row per comma-separated product
    ''' number; an empty string splits into one empty entry, which is passed on like any other.
    ''' </summary>
    Private Sub taocanxuanze2_taocanzengsong(ByVal Product2 As String) Handles taocanxuanze2.taocanzengsong
        zengsongtaocanNO = Product2
        Dim arr() As String = Product2.Split(",")
        Dim tcID As String
        For Each tcID In arr
            zengsongtaocan(tcID) '添加的方法。
        Next
    End Sub
    ''' <summary>
    ''' A row is added only when the number matches a service product; otherwise nothing is
    ''' added.
    ''' </summary>
    Public Sub zengsongtaocan(ByVal tcID As String)
        ' The row count is taken before Rows.Add and is then used as the index of the new row.
        Dim aa As Integer
        aa = DataGridViewX5.Rows.Count
        Dim dt2 As New DataTable
        ' Single quotes in the number are doubled before going into the filter text, and only
        ' products of type "服务" can match.
        dt2 = mydb.Find("", "PRODUCT_NO='" & Replace(tcID, "'", "''") & "' and PRODUCT_Type='服务'", "")
        If dt2.Rows.Count = 0 Then Exit Sub
        DataGridViewX5.Rows.Add()
        Dim drx As DataGridViewRow = DataGridViewX5.Rows(aa)
        If dt2.Rows.Count > 0 Then
            drx.Cells(0).Value = dt2.Rows(0)("PRODUCT_NO").ToString
            drx.Cells(1).Value = dt2.Rows(0)("PRODUCT_NAME").ToString
            drx.Cells(2).Value = dt2.Rows(0)("GROUP_NAME").ToString
            ' An empty purchase price is stored as 0 so the price column always holds a number.
            If dt2.Rows(0)("Purchase_PRICE").ToString <> "" Then
                drx.Cells(3).Value = dt2.Rows(0)("Purchase_PRICE").ToString
            Else
                drx.Cells(3).Value = 0
            End If
            drx.Cells(4).Value = 0
            ' Column 5 marks the row as a gift, and column 7 keeps the group ID used to match it
            ' to an X6 package.
            drx.Cells(5).Value = "赠送"
            drx.Cells(6).Value = dt2.Rows(0)("PRODUCT_INFO_ID").ToString
            drx.Cells(7).Value = dt2.Rows(0)("PRODUCT_GROUP_ID").ToString
        End If

    End Sub
    ''' <summary>
    ''' Looks up the service number and sets panduanzstaocan to True, and BHNOZS to the stored
    ''' product number, when its group ID is in the X6 list; e.g. a service in group 12 matches an
    ''' X6 list of "12,15".
    ''' </summary>
    Public Sub chaxunzsxiangmu(ByVal TCID2 As String)

        Dim dt2 As New DataTable
        Dim rs2() As String
        ' Reset first so a failed lookup or no match leaves False; BHNOZS is only read when the
        ' flag is True.
        panduanzstaocan = False
        dt2 = mydb.Find("", "PRODUCT_NO='" & Replace(TCID2, "'", "''") & "' and PRODUCT_Type='服务'", "")
        If dt2.Rows.Count > 0 Then
            rs2 = zsLocaltaocan().Split(",")
            Dim tcID3 As String
            For Each tcID3 In rs2
                If dt2.Rows(0)("PRODUCT_GROUP_ID").ToString = tcID3 Then '没有购买过套餐的判断
                    panduanzstaocan = True
                    BHNOZS = dt2.Rows(0)("PRODUCT_NO").ToString
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets zsqcf to True when any X5 row already holds product number chongfu1; the loop scans all
    ''' rows, and the result does not depend on how many match.
    ''' </summary>
    Public Sub zstaocancongfu(ByVal chongfu1 As String)

        zsqcf = False
        If DataGridViewX5.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DataGridViewX5.Rows '判断重复选择。

                If dr.Cells(0).Value = chongfu1 Then
                    zsqcf = True
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Checks in order: the typed service must belong to a listed package, then must not already be
    ''' in X5. Each path clears the input and returns focus so the next number can be typed.
    ''' </summary>
    Private Sub ButtonX19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX19.Click

        chaxunzsxiangmu(zengsonglei.Text.Trim) '判断当前的会员所购买的套餐是否有此服务项目。
        If panduanzstaocan = True Then
            zstaocancongfu(BHNOZS) '判断是否是重复购买
            If zsqcf = False Then

                ' Adds by the typed text, while the duplicate check above used BHNOZS, the number
                ' stored for the product.
                zengsongtaocan(zengsonglei.Text.Trim)
                zhuangtailan.Text = "充值提示状态栏！"
                zhuangtailan.ForeColor = System.Drawing.Color.Black
                zengsonglei.Text = ""
                zengsonglei.Focus()
            Else
                zhuangtailan.Text = "对不起服务项目已经存在，请重新输入！"
                zhuangtailan.ForeColor = System.Drawing.Color.Red
                zengsonglei.Text = ""
                zengsonglei.Focus()
            End If
        Else

            zhuangtailan.Text = "对不起服务项目不属于所选套餐内，请重新输入！"
            zhuangtailan.ForeColor = System.Drawing.Color.Red
            zengsonglei.Text = ""
            zengsonglei.Focus()
        End If
    End Sub

    Private Sub zengsonglei_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles zengsonglei.KeyPress
        ' Pressing Enter in the service number box does the same as clicking ButtonX19.
        If e.KeyChar = ChrW(Keys.Enter) Then
            ButtonX19_Click(sender, New System.EventArgs)
        End If
    End Sub


End Class
