' Handles the package part of a member recharge form. It normalizes numbers typed into
' DataGridViewX3, removes package rows, and on save writes each row as a CHARGE_DETAIL record plus
' a CHARGE_COUNT record, which is inserted or, when the member already holds that product and
' classification, updated. The existing-count lookups read bctcmx, an in-memory copy of
' CHARGE_COUNT built by the parameterless taocancongfuMX; if it is Nothing, every count is treated
' as new. Methods pass results through form fields such as tcqcf, zscf, chaxunzscunzai, TAOCANMX,
' TAOCANDANCI, jisu and xuliehao1 rather than return values. The gift region manages
' DataGridViewX6: it adds services from a picker or a typed code, rejects duplicates, blocks
' removing items referenced in DataGridViewX5, and totals column 2 into zengsongjinge.
Imports CallaFen
Imports DevComponents.DotNetBar
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleans up the text in DataGridViewX3 cell (a, b) after editing so it reads as a number. For
    ''' example, "-.5" becomes "-0.5", ".5" becomes "0.5", "12." becomes "12" and "007" becomes 7. A
    ''' minus sign anywhere but the front resets the cell to 0 and shows an error.
    ''' </summary>
    Public Sub qudiaobuguifan2(ByVal a As Integer, ByVal b As Integer)
        Dim str() As String
        Dim hang, di As Integer
        Dim i1 As Integer
        i1 = 0
        hang = DataGridViewX3.Rows.Count
        ' A row index of -1 means no cell, so nothing is changed.
        If b <> -1 Then
            Dim str0 As String
            str0 = DataGridViewX3.Item(a, b).Value

            If InStr(DataGridViewX3.Item(a, b).Value, ".", CompareMethod.Binary) > 0 Then
                str = str0.Split(".")
                ' Split breaks the text at every dot, so str(1) is only the text between the first
                ' and second dots.
                If str(0) = "-" And (str(1).Length > 0) Then
                    DataGridViewX3.Item(a, b).Value = "-0." + str(1)
                ElseIf str(0) = "" And (str(1).Length > 0) Then
                    DataGridViewX3.Item(a, b).Value = "0." + str(1)
                ElseIf str(1).Length <= 0 Then
                    DataGridViewX3.Item(a, b).Value = Mid(DataGridViewX3.Item(a, b).Value, 1, Len(DataGridViewX3.Item(a, b).Value) - 1)
                End If
            Else
                ' The search for "0" starts at position 2 and resumes one past each hit, so a
                ' leading zero is not counted. "0" and "05" give no count and "007" gives 1.
                di = 1
                While di <> 0
                    di = di + 1
                    di = InStr(di, str0, "0", CompareMethod.Text)
                    If di <> 0 Then
                        i1 = i1 + 1
                    End If
                End While
                ' Val turns the text into a number, which drops leading zeros, so "007" becomes 7
                ' while "10" stays 10.
                If i1 >= 1 Then
                    DataGridViewX3.Item(a, b).Value = Val(DataGridViewX3.Item(a, b).Value)
                End If
            End If
            ' Results that are empty, a bare sign, a bare dot or negative zero are all stored as
            ' 0.
            If DataGridViewX3.Item(a, b).Value = Nothing Then
                DataGridViewX3.Item(a, b).Value = 0
            ElseIf DataGridViewX3.Item(a, b).Value.ToString = "-" Then
                DataGridViewX3.Item(a, b).Value = 0
            ElseIf DataGridViewX3.Item(a, b).Value.ToString = "." Then
                DataGridViewX3.Item(a, b).Value = 0
            ElseIf DataGridViewX3.Item(a, b).Value.ToString = "-0" Then
                DataGridViewX3.Item(a, b).Value = 0
            End If

            ' The count below scans the original text str0 from position 2, so "-5" passes and
            ' "5-3" or "--5" is rejected.
            If InStr(DataGridViewX3.Item(a, b).Value, "-", CompareMethod.Binary) > 0 Then
                i1 = 0
                di = 1
                While di <> 0
                    di = di + 1
                    di = InStr(di, str0, "-", CompareMethod.Text)
                    If di <> 0 Then
                        i1 = i1 + 1
                    End If
                End While
                If i1 >= 1 Then
                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    zhuangtailan.Text = "输入格式错误，请重新输入！"
                    zhuangtailan.ForeColor = Color.Blue
                    DataGridViewX3.Item(a, b).Value = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets tcqcf to True when any DataGridViewX3 row has column 0 equal to the argument. The loop
    ''' does not stop early, and an empty grid leaves tcqcf False.
    ''' </summary>
    Public Sub taocancongfu(ByVal chongfu1 As String)
        tcqcf = False
        If DataGridViewX3.Rows.Count > 0 Then
            Dim chongfu2 As DataGridViewRow
            For Each chongfu2 In DataGridViewX3.Rows
                If chongfu2.Cells(0).Value = chongfu1 Then
                    tcqcf = True
                End If
            Next
        End If

    End Sub
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        Dim str As String
        str = ""
        If DataGridViewX3.SelectedRows.Count > 0 Then
            ' The name in column 2 is read before the row is removed because the status message
            ' still needs it.
            str = DataGridViewX3.SelectedRows(0).Cells(2).Value()
            DataGridViewX3.Rows.Remove(DataGridViewX3.SelectedRows(0))
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
            Exit Sub
        End If
        ' The remaining-count message appears only while package rows are left. Otherwise the
        ' status bar returns to its idle text in black.
        If DataGridViewX3.Rows.Count > 0 Then
            zhuangtailan.Text = "您的套餐(" & str & ")总次数还剩余：" & chaxuncishu(-1) & "次"
            zhuangtailan.ForeColor = Color.Blue
        Else
            zhuangtailan.Text = "充值提示状态栏！"
            zhuangtailan.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Writes the CHARGE_COUNT record for one package line. OrderItem is the detail Hashtable built
    ''' in SaveTAODANMINXI, so the keys read here must match the ones it adds. TAOCANMX, set by the
    ''' lookup below, chooses between insert and update.
    ''' </summary>
    Public Sub SaveLTAOCAN(ByVal OrderItem As Hashtable)
        If DataGridViewX3.Rows.Count > 0 Then
            Dim CCOUNTDApter As CallaFen.CallaFen
            CCOUNTDApter = New CallaFen.CallaFen(MK.OleConn, "CHARGE_COUNT")
            Dim CCOUNtTable As Hashtable
            CCOUNtTable = New Hashtable
            ' Sets TAOCANMX and TAOCANDANCI from the bctcmx snapshot. Writes made earlier in the
            ' same save are not in that snapshot.
            taocancongfuMX(OrderItem("PRODUCT_NO"), OrderItem("Recharge_classification"), CurrMember("MEMBER_ID"))
            If TAOCANMX = False Then
                CCOUNtTable.Add("MEMBER_ID", OrderItem("MEMBER_ID"))
                ' jisu and xuliehao1 come from zscunzaijilu, or from an earlier update in the same
                ' save. When jisu is 1, a new count record is linked to that existing history
                ' number instead of this form's FormNo.
                If jisu = 0 Then
                    CCOUNtTable.Add("Package_HISTORY_NO", FormNo)
                Else : CCOUNtTable.Add("Package_HISTORY_NO", xuliehao1)
                End If
                CCOUNtTable.Add("PRODUCT_INFO_ID", OrderItem("PRODUCT_INFO_ID"))
                CCOUNtTable.Add("PRODUCT_NO", OrderItem("PRODUCT_NO"))
                CCOUNtTable.Add("LEAVING_DEAL_TIMES", OrderItem("LEAVING_DEAL_TIMES"))
                CCOUNtTable.Add("Recharge_classification", OrderItem("Recharge_classification"))
                CCOUNtTable.Add("PRODUCT_GROUP_ID", OrderItem("PRODUCT_GROUP_ID"))
                ' Only cross-store members get Branch_Office1, and their SQL is also sent with
                ' that branch office.
                If myMemberType = "跨店会员" Then
                    CCOUNtTable.Add("Branch_Office1", CurrMember("Branch_Office"))
                End If
                CCOUNTDApter.Add(CCOUNtTable)
                ' The ID key is added after the local adapter insert, so only the MK.AddSQL copy
                ' carries CHARGE_COUNT_ID.
                CCOUNtTable.Add("CHARGE_COUNT_ID", MK.getLastId("CHARGE_COUNT", "CHARGE_COUNT_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_COUNT", CCOUNtTable, CurrMember("Branch_Office"))
                Else : MK.AddSQL("CHARGE_COUNT", CCOUNtTable, "")
                End If
            Else
                ' Setting jisu to 1 here makes later new count records in the same save use
                ' xuliehao1 as their history number.
                jisu = 1
                ' The update table holds only LEAVING_DEAL_TIMES, built from the stored remaining
                ' times (TAOCANDANCI) and the times on this line.
                CCOUNtTable.Add("LEAVING_DEAL_TIMES", TAOCANDANCI + OrderItem("LEAVING_DEAL_TIMES"))
                Dim taocanWhere As String
                ' The IDs go through IdText so the condition contains only digit text. The record
                ' is found by product, member and the '按套餐' classification.
                taocanWhere = "PRODUCT_INFO_ID=" & IdText(OrderItem("PRODUCT_INFO_ID")) & " and Member_ID= " & IdText(OrderItem("MEMBER_ID")) & " and Recharge_classification='按套餐'"
                If myMemberType = "跨店会员" Then
                    MK.UpdateSQL("CHARGE_COUNT", CCOUNtTable, taocanWhere, CurrMember("Branch_Office"), True)
                Else
                    ' Non-cross-store updates go both to the local adapter and to MK.UpdateSQL
                    ' with an empty branch and False. Cross-store updates go only through
                    ' MK.UpdateSQL.
                    CCOUNTDApter.Update(CCOUNtTable, taocanWhere)
                    MK.UpdateSQL("CHARGE_COUNT", CCOUNtTable, taocanWhere, "", False)
                End If

            End If
            CCOUNtTable = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Converts an ID to whole-number text with invariant formatting so it can be placed in a SQL
    ''' condition. CLng throws if the value cannot be read as a number.
    ''' </summary>
    Private Shared Function IdText(ByVal value As Object) As String
        Return CLng(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' Saves every package row in DataGridViewX3 as a CHARGE_DETAIL record and calls SaveLTAOCAN
    ''' for each one. Nothing is written when the grid is empty.
    ''' </summary>
    Public Sub SaveTAODANMINXI()
        If DataGridViewX3.Rows.Count > 0 Then
            Dim DeatilDapter As CallaFen.CallaFen
            DeatilDapter = New CallaFen.CallaFen(MK.OleConn, "CHARGE_DETAIL")
            Dim DeatilTable As Hashtable
            ' Must run before the loop so that jisu and xuliehao1 are set before the first
            ' SaveLTAOCAN call.
            zscunzaijilu()
            For Each DeatilRow As DataGridViewRow In DataGridViewX3.Rows
                DeatilTable = New Hashtable
                DeatilTable.Add("CHARGE_HISTORY_NO", FormNo)
                DeatilTable.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
                ' Grid column map: 0 product number, 3 price, 4 remaining times, 5 classification,
                ' 6 product info ID, 7 product group ID.
                DeatilTable.Add("PRODUCT_INFO_ID", DeatilRow.Cells(6).Value)
                DeatilTable.Add("PRODUCT_NO", DeatilRow.Cells(0).Value)
                DeatilTable.Add("Package_Price", DeatilRow.Cells(3).Value)
                DeatilTable.Add("LEAVING_DEAL_TIMES", DeatilRow.Cells(4).Value)
                DeatilTable.Add("Recharge_classification", DeatilRow.Cells(5).Value)
                DeatilTable.Add("PRODUCT_GROUP_ID", DeatilRow.Cells(7).Value)
                If myMemberType = "跨店会员" Then
                    DeatilTable.Add("Branch_Office1", CurrMember("Branch_Office"))
                End If
                DeatilDapter.Add(DeatilTable)
                ' SaveLTAOCAN runs before CHARGE_DETAIL_ID is added, so the Hashtable it receives
                ' has no ID key.
                SaveLTAOCAN(DeatilTable)
                DeatilTable.Add("CHARGE_DETAIL_ID", MK.getLastId("CHARGE_DETAIL", "CHARGE_DETAIL_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_DETAIL", DeatilTable, CurrMember("Branch_Office"))
                Else : MK.AddSQL("CHARGE_DETAIL", DeatilTable, "")
                End If
            Next
            DeatilDapter = Nothing
            DeatilTable = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sets jisu to 1 and xuliehao1 to the stored history number when any grid row matches a bctcmx
    ''' entry on product number, classification and current member. The first match ends the whole
    ''' search; with no match, or no snapshot, jisu stays 0.
    ''' </summary>
    Public Sub zscunzaijilu()

        jisu = 0
        Dim DaoruMX As DataGridViewRow
        For Each DaoruMX In DataGridViewX3.Rows
            If bctcmx Is Nothing Then
                jisu = 0
                '查询产品中相同的 套餐分类，用bctcmx（套餐详细中或套餐分类中存在的记录，有结果为存在）
            Else
                Dim i As Integer
                Dim ii As Integer
                ii = UBound(bctcmx, 1)
                For i = 0 To ii
                    ' bctcmx columns used here: 1 member ID, 3 product number, 6 classification, 9
                    ' package history number.
                    If bctcmx(i, 3) = DaoruMX.Cells(0).Value And bctcmx(i, 6) = DaoruMX.Cells(5).Value And bctcmx(i, 1) = CurrMember("MEMBER_ID") Then
                        xuliehao1 = bctcmx(i, 9)
                        jisu = 1
                        ' Return leaves both loops, so only the first matching grid row decides
                        ' xuliehao1.
                        Return
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Looks up the snapshot entry for a product number, classification and member ID. It sets
    ''' TAOCANMX and copies that entry's remaining times into TAOCANDANCI, and the last match wins.
    ''' </summary>
    Public Sub taocancongfuMX(ByVal feileiNO As String, ByVal fuwufeilei As String, ByVal huiyuanID As String)
        TAOCANMX = False
        If bctcmx Is Nothing Then
            TAOCANDANCI = 0
        Else
            Dim i As Integer
            Dim ii As Integer
            ii = UBound(bctcmx, 1)
            For i = 0 To ii
                ' When bctcmx exists but nothing matches, TAOCANDANCI keeps its previous value, so
                ' read it only when TAOCANMX is True.
                If bctcmx(i, 3) = feileiNO And bctcmx(i, 6) = fuwufeilei And bctcmx(i, 1) = huiyuanID Then
                    TAOCANDANCI = bctcmx(i, 4)
                    TAOCANMX = True
                End If
            Next 'i
        End If
    End Sub
    ''' <summary>
    ''' Reloads bctcmx from CHARGE_COUNT, one array row per table row with 10 string columns. The
    ''' other lookups in this file read only this snapshot, so it must be refreshed to see newly
    ''' saved counts.
    ''' </summary>
    Public Sub taocancongfuMX()
        Dim DaoruMX As DataTable
        Dim CCOUNtTable As CallaFen.CallaFen
        CCOUNtTable = New CallaFen.CallaFen(MK.OleConn, "CHARGE_COUNT")
        ' Find is called with empty arguments, so the result is not filtered by member or product
        ' here.
        DaoruMX = CCOUNtTable.Find("", "", "")
        If DaoruMX.Rows.Count > 0 Then
            ' The bounds are inclusive, so N table rows give indexes 0 to N-1 and columns 0 to 9.
            ReDim bctcmx(DaoruMX.Rows.Count - 1, 9)
            Dim i As Integer
            For i = 0 To DaoruMX.Rows.Count - 1
                ' m1 is a form field, so the loop leaves it set to the last row index.
                m1 = i
                bctcmx(m1, 0) = DaoruMX.Rows(i)("PRODUCT_GROUP_ID").ToString()
                bctcmx(m1, 1) = DaoruMX.Rows(i)("Member_ID").ToString()
                bctcmx(m1, 2) = DaoruMX.Rows(i)("Product_Info_ID").ToString()
                bctcmx(m1, 3) = DaoruMX.Rows(i)("PRODUCT_NO").ToString()
                bctcmx(m1, 4) = DaoruMX.Rows(i)("LEAVING_DEAL_TIMES").ToString()
                bctcmx(m1, 5) = DaoruMX.Rows(i)("Charge_package").ToString()
                bctcmx(m1, 6) = DaoruMX.Rows(i)("Recharge_classification").ToString()
                bctcmx(m1, 7) = DaoruMX.Rows(i)("Branch_Office1").ToString()
                bctcmx(m1, 8) = DaoruMX.Rows(i)("PRODUCT_GROUP_ID").ToString()
                bctcmx(m1, 9) = DaoruMX.Rows(i)("Package_HISTORY_NO").ToString()
            Next i
        Else
            ' An empty table leaves bctcmx as Nothing, and every lookup then reports no existing
            ' count.
            ReDim bctcmx(-1, -1)
            bctcmx = Nothing
        End If
    End Sub

#Region "赠送方式选择"
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click

        ' jiance is "YES" only after a member has been chosen. The picker opens with just its gift
        ' tab visible.
        If jiance = "YES" Then
            Selectfuwu1.TabItem2.Visible = True
            Selectfuwu1.TabItem1.Visible = False
            Selectfuwu1.ShowDialog()
        Else
            zhuangtailan.Text = "未选择会员不能操作，请先选择会员！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Runs when a service is picked in Selectfuwu1. The service is added to the gift grid unless a
    ''' row with the same GROUP_NAME is already there.
    ''' </summary>
    Private Sub Selectfuwu1_SelectServer1(ByVal Product1 As System.Data.DataRow) Handles Selectfuwu1.SelectServer1
        Dim rows1 As Integer
        rows1 = DataGridViewX6.Rows.Count()
        Dim Caiwu1 As New DataTable

        zengsongcongfu(Product1)
        If zscf = True Then
            zhuangtailan.Text = "该服务已存在，请删除后再选择！"
            zhuangtailan.ForeColor = Color.Blue
            zengsongchaxun.Focus()
        Else
            ' rows1 was counted before Rows.Add, so it is used as the index of the new row.
            DataGridViewX6.Rows.Add()
            Dim newRow As DataGridViewRow
            newRow = DataGridViewX6.Rows(rows1)
            '若有多品牌的时侯从Product1中找
            newRow.Cells(0).Value = Product1("FW_Number")
            newRow.Cells(1).Value = Product1("GROUP_NAME")
            ' Column 2 is the gift amount summed by jisuanzengsongtaocan, and it starts at 0.
            ' Column 3 starts at 1, and Tag keeps the source DataRow.
            newRow.Cells(2).Value = 0
            newRow.Cells(3).Value = 1
            newRow.Cells(5).Value = Product1("PRODUCT_GROUP_ID")
            newRow.Tag = Product1
            currServer2 = Product1
        End If
    End Sub

    ''' <summary>
    ''' Sets zscf to True when any gift row's column 1 equals the service's GROUP_NAME. An empty
    ''' grid leaves it False.
    ''' </summary>
    Public Sub zengsongcongfu(ByVal chongfu2 As DataRow)
        zscf = False
        If DataGridViewX6.Rows.Count > 0 Then
            Dim chongfu1 As DataGridViewRow
            For Each chongfu1 In DataGridViewX6.Rows
                If chongfu1.Cells(1).Value = chongfu2("GROUP_NAME") Then
                    zscf = True
                End If
            Next
        End If
    End Sub
#End Region

#Region "赠送单操作"
    ''' <summary>
    ''' Sets chaxunzscunzai to True when the selected gift row's name appears in column 2 of
    ''' DataGridViewX5. It needs a selected row in DataGridViewX6, which ButtonX1_Click checks
    ''' first.
    ''' </summary>
    Public Sub chaxunzengsongcunzai()
        If (DataGridViewX5.Rows.Count > 0) Then
            chaxunzscunzai = False
            For i As Integer = 0 To DataGridViewX5.Rows.Count - 1
                If DataGridViewX6.SelectedRows(0).Cells(1).Value.ToString = DataGridViewX5.Item(2, i).Value.ToString Then
                    chaxunzscunzai = True
                    Exit Sub
                End If
            Next
        Else
            chaxunzscunzai = False
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the gift total from column 2 of every gift row. For example, rows of 0, 30 and 20
    ''' give 50, and an empty grid gives 0.
    ''' </summary>
    Public Sub jisuanzengsongtaocan()
        If (DataGridViewX6.Rows.Count > 0) Then
            zengsongjinge.Text = 0
            For i As Integer = 0 To DataGridViewX6.Rows.Count - 1
                ' Val reads the running total back from the text box before each cell is added.
                zengsongjinge.Text = Val(zengsongjinge.Text) + DataGridViewX6.Item(2, i).Value
            Next
        Else
            zengsongjinge.Text = 0
        End If
    End Sub

#Region "赠送方式选择"
    ''' <summary>
    ''' A gift service still referenced in DataGridViewX5 cannot be removed. After a removal the
    ''' gift total is recalculated.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        '删除明细时，如果本单次中，该 套餐服务 多于1条，要不要把次数恢复到充值时的状态。查询中是要的。
        '不用恢复功能，因为是导入或录入时的次数问题。充值时，可以改次数，但保存到单据时已保存了次数。所有赠送单和其它单都不用改次数。
        '充值时，没有赠送，所以次数没有改，
        If DataGridViewX6.SelectedRows.Count() > 0 Then
            chaxunzengsongcunzai()
            If chaxunzscunzai = True Then
                zhuangtailan.Text = "该套餐分类中已被选择，如果要删除请先删除单项！"
                zhuangtailan.ForeColor = Color.Red
            Else
                DataGridViewX6.Rows.Remove(DataGridViewX6.SelectedRows(0))
                jisuanzengsongtaocan()
            End If
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Returns the first PRODUCT_GROUP row whose FW_Number equals the code, or Nothing when there
    ''' is none.
    ''' </summary>
    Public Function GetServerzengsong1(ByVal ProudctNo1 As String) As DataRow
        Dim fuwuTable As DataTable
        Dim fuwuRow As DataRow
        Dim fuwuDapter As CallaFen.CallaFen
        fuwuDapter = New CallaFen.CallaFen(MK.OleConn, "PRODUCT_GROUP")
        fuwuTable = New DataTable
        ' Single quotes are doubled before the code goes into the condition, so O'K is searched as
        ' 'O''K'.
        fuwuTable = fuwuDapter.Find("", "FW_Number='" & Replace(ProudctNo1, "'", "''") & "'", "")
        If fuwuTable.Rows.Count > 0 Then
            fuwuRow = fuwuTable.Rows(0)
        Else
            fuwuRow = Nothing
        End If
        Return fuwuRow
    End Function

    ''' <summary>
    ''' Adds the service for the code typed in zengsongchaxun, with the same duplicate check and row
    ''' layout as the picker handler.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Dim zengsongchaxun1 As DataRow
        zengsongchaxun1 = GetServerzengsong1(zengsongchaxun.Text.Trim())

        If zengsongchaxun1 Is Nothing Then
            MsgBox("   没有找到套餐服务，请确认是否正确！   ", MsgBoxStyle.Information, "会员充值")
            zengsongchaxun.Focus()
        Else
            Dim rows1 As Integer
            zengsongcongfu(zengsongchaxun1)
            If zscf = True Then
                zhuangtailan.Text = "该服务已存在，请重新选择！"
                zhuangtailan.ForeColor = Color.Blue
                zengsongchaxun.Focus()
            Else
                rows1 = DataGridViewX6.Rows.Count()
                Dim Caiwu1 As New DataTable
                DataGridViewX6.Rows.Add()
                Dim newRow As DataGridViewRow
                newRow = DataGridViewX6.Rows(rows1)
                '若有多品牌的时侯从Product1中找
                newRow.Cells(0).Value = zengsongchaxun1("FW_Number")
                newRow.Cells(1).Value = zengsongchaxun1("GROUP_NAME")
                newRow.Cells(2).Value = 0
                newRow.Cells(3).Value = 1
                newRow.Cells(5).Value = zengsongchaxun1("PRODUCT_GROUP_ID")
                newRow.Tag = zengsongchaxun1
                currServer2 = zengsongchaxun1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the code box runs the same lookup as the button.
    ''' </summary>
    Private Sub zengsongchaxun_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles zengsongchaxun.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ButtonX7_Click(sender, New System.EventArgs)
        End If
    End Sub

End Class
