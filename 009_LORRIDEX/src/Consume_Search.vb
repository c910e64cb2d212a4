Imports DevComponents.DotNetBar
Imports CallaFen
Imports MySql.Data.MySqlClient

Public Class Consume_Search
    ''' <summary>
    ''' The "Member" table is queried through the shared MK.OleConn connection, which this form
    ''' opens on load and closes on dispose.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Member")
    ''' <summary>
    ''' SysInfo is read once, when the form is built. Its Cross_Shop value decides whether
    ''' LoadVwList may search remotely, and its Reg_No feeds the office filter in GetRemoteMember.
    ''' </summary>
    Dim SysInfo As DataRow = MK.loadSysInfo()
    ''' <summary>
    ''' CurrIndex is the list row to select after a search. Button and Enter searches reset it to 0,
    ''' and ItemSelectionChanged sets it to the row the user picks.
    ''' </summary>
    Dim CurrIndex As Integer = 0
    ''' <summary>
    ''' This flag is cleared when each search starts and set only by LoadRemoteMember's Catch. It
    ''' stops LoadVwList from showing a not-found message after the error message has already
    ''' appeared.
    ''' </summary>
    Dim RemoteLookupFailed As Boolean = False
    Dim mySQL As LanlaLinMySQlDb
    Dim mysqlconn As New MySqlConnection(MK.mysqlconnStr)

    Private Sub PruductSet_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        MemberNoOrName.Focus()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        CurrIndex = 0
        LoadVwList()
    End Sub

    Sub Rselect()
        LoadVwList()
    End Sub

    ''' <summary>
    ''' Local members are listed first. The remote lookup runs only when Cross_Shop is "Y" or empty,
    ''' the search text is not blank and no local row matched. For example, with Cross_Shop "N" and
    ''' no local match, the not-found message appears directly.
    ''' </summary>
    Sub LoadVwList()
        ListViewEx1.Items.Clear()
        RemoteLookupFailed = False
        LoadLocalMember()
        If SysInfo("Cross_Shop").ToString = "Y" Or SysInfo("Cross_Shop").ToString = "" Then
            If Not MemberNoOrName.Text.Trim = "" And ListViewEx1.Items.Count = 0 Then
                LoadRemoteMember()
            End If
        End If
        If Not MemberNoOrName.Text.Trim = "" And ListViewEx1.Items.Count = 0 And Not RemoteLookupFailed Then
            MsgBox("    对不起,没有查到该会员信息!   ", MsgBoxStyle.Information, "会员查询")
            MemberNoOrName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds a PRODUCT_NO to LEAVING_DEAL_TIMES map for one member. If a product appears in
    ''' several rows, the first row wins and later ones are ignored. A member with no rows gets an
    ''' empty table.
    ''' </summary>
    Function GetLocalChargeCount(ByVal MemberID As Integer) As Hashtable
        Dim myfindchargedb As New CallaFen.CallaFen(MK.OleConn, "Charge_Count")
        Dim rt As New Hashtable
        Dim rtd As DataTable = myfindchargedb.Find("", " MEMBER_ID=" & MemberID, "")
        For Each r As DataRow In rtd.Rows
            If Not rt.ContainsKey(r("PRODUCT_NO")) Then
                rt.Add(r("PRODUCT_NO"), r("LEAVING_DEAL_TIMES"))
            End If
        Next
        myfindchargedb = Nothing
        Return rt
    End Function

    ''' <summary>
    ''' Works the same way as GetLocalChargeCount, but reads the CHARGE_COUNT table over the MySQL
    ''' connection.
    ''' </summary>
    Function GetRemoteChargeCount(ByVal MemberID As Integer) As Hashtable
        Dim myfindchargedb As New CallaFen.LanlaLinMySQlDb(mysqlconn, "CHARGE_COUNT")
        Dim rt As New Hashtable
        Dim rtd As DataTable = myfindchargedb.Find("", " MEMBER_ID=" & MemberID, "")
        For Each r As DataRow In rtd.Rows
            If Not rt.ContainsKey(r("PRODUCT_NO")) Then
                rt.Add(r("PRODUCT_NO"), r("LEAVING_DEAL_TIMES"))
            End If
        Next
        myfindchargedb = Nothing
        Return rt
    End Function

    ''' <summary>
    ''' Matches number, name or mobile exactly, with the keyword escaped by
    ''' MySqlHelper.EscapeString. Rows must share the Head_Office that MK.Sn returns for Reg_No but
    ''' have a different Branch_Office, so this branch's own members never appear as remote results.
    ''' </summary>
    Function GetRemoteMember(ByVal MemberNoOrName As String) As DataTable
        Dim dt As New DataTable
        mySQL = New CallaFen.LanlaLinMySQlDb(mysqlconn, "member")
        Dim order As Hashtable = MK.Sn(SysInfo("Reg_No"))
        Dim keyword As String = MySqlHelper.EscapeString(MemberNoOrName)
        dt = mySQL.Find("", "(MEMBER_NO = '" & keyword & "' or MEMBER_NAME = '" & keyword & "' or MOBILE_NO = '" & keyword & "') and Head_Office = '" & order("Head_Office") & "'and Branch_Office <> '" & order("Branch_Office") & "'", "")
        Return dt
    End Function

    ''' <summary>
    ''' Remote rows are labelled "跨店会员" in the fifth column and drawn in red. ItemSelectionChanged
    ''' reads that label to decide which charge-count source to use.
    ''' </summary>
    Sub LoadRemoteMember()
        Dim dt As New DataTable
        Dim item As ListViewItem
        Try
            dt = GetRemoteMember(MemberNoOrName.Text)
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                item = New ListViewItem
                item.Text = dt.Rows(i)("MEMBER_NO")
                item.SubItems.Add(dt.Rows(i)("MEMBER_NAME"))
                ' A card whose validity date is still ahead shows valid if MEMBER_STATE is "Y",
                ' otherwise lost or locked. A date at or before now shows expired, whatever the
                ' state.
                If CDate(dt.Rows(i)("VALIDITY_DATE")) > Now Then
                    If dt.Rows(i)("MEMBER_STATE").ToString = "Y" Then
                        item.SubItems.Add("有效")
                    Else
                        item.SubItems.Add("挂失,被锁定")
                    End If
                Else
                    item.SubItems.Add("卡已过期")
                End If
                item.SubItems.Add(dt.Rows(i)("MOBILE_NO").ToString())
                item.SubItems.Add("跨店会员")
                item.BackColor = Drawing.Color.Red
                item.Tag = dt.Rows(i)
                ListViewEx1.Items.Add(item)
            Next
            If ListViewEx1.Items.Count > 0 Then
                ' Searches reset CurrIndex to 0, so this step back matters only when CurrIndex
                ' equals the item count. For example, with 2 items and CurrIndex 2, it becomes 1.
                If ListViewEx1.Items.Count - 1 < CurrIndex Then CurrIndex -= 1
                If (CurrIndex >= 0) Then
                    ' Setting Selected raises ItemSelectionChanged, so the chosen match is
                    ' reported through SelectMember without a click.
                    ListViewEx1.Items(CurrIndex).Selected = True
                End If
            End If
        Catch ex As Exception
            ' Any exception from the connection, the query or a row conversion lands here. Rows
            ' already added stay in the list.
            RemoteLookupFailed = True
            MsgBox("    跨店会员查询失败: " & ex.Message, MsgBoxStyle.Exclamation, "会员查询")
        End Try
        dt = Nothing
        item = Nothing
    End Sub

    ''' <summary>
    ''' Uses a substring LIKE match on number, name or mobile after MK.ClearMark, sorted by
    ''' MEMBER_NO. Blank text gives '%%', which lists every member whose fields are not null.
    ''' </summary>
    Sub LoadLocalMember()
        Dim dt As New DataTable
        dt = mydb.Find("", "MEMBER_NO like  '%" & MK.ClearMark(MemberNoOrName.Text) & "%' or MEMBER_NAME  like '%" & MK.ClearMark(MemberNoOrName.Text) & "%' or MOBILE_NO like '%" & MK.ClearMark(MemberNoOrName.Text) & "%'", " MEMBER_NO")
        Dim i As Integer
        Dim item As ListViewItem
        For i = 0 To dt.Rows.Count - 1
            item = New ListViewItem
            item.Text = dt.Rows(i)("MEMBER_NO")
            item.SubItems.Add(dt.Rows(i)("MEMBER_NAME"))
            If CDate(dt.Rows(i)("VALIDITY_DATE")) > Now Then
                If dt.Rows(i)("MEMBER_STATE").ToString = "Y" Then
                    item.SubItems.Add("有效")
                Else
                    item.SubItems.Add("挂失,被锁定")
                End If
            Else
                item.SubItems.Add("卡已过期")
            End If
            item.SubItems.Add(dt.Rows(i)("MOBILE_NO").ToString)
            item.SubItems.Add("本店会员")
            item.Tag = dt.Rows(i)
            ListViewEx1.Items.Add(item)
        Next
        If ListViewEx1.Items.Count > 0 Then
            If ListViewEx1.Items.Count - 1 < CurrIndex Then CurrIndex -= 1
            If (CurrIndex >= 0) Then
                ListViewEx1.Items(CurrIndex).Selected = True
            End If
        End If
        dt = Nothing
        item = Nothing
    End Sub

    Event SelectMember(ByVal Member As DataRow, ByVal MemberType As String, ByVal ChargeCount As Hashtable)
    Event Selecttaocan(ByVal Chargetaocan As Hashtable)
    Event Selecttaocancishu(ByVal Chargetaocancishu As Hashtable)
    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        If sender.SelectedItems.count() > 0 Then
            CurrIndex = ListViewEx1.SelectedItems(0).Index
            ' Clearing the box does not start a new search, because searches run only on the
            ' button or Enter.
            MemberNoOrName.Text = ""
            MemberNoOrName.Focus()
            Dim chargecount As Hashtable
            ' SubItems(4) is the fifth-column label set by LoadLocalMember or LoadRemoteMember. It
            ' picks the database that holds this member's charge counts.
            If ListViewEx1.SelectedItems(0).SubItems(4).Text = "跨店会员" Then
                chargecount = GetRemoteChargeCount(sender.SelectedItems(0).tag("MEMBER_ID"))
            Else
                chargecount = GetLocalChargeCount(sender.SelectedItems(0).tag("MEMBER_ID"))
            End If
            ' Listeners receive the member row, the local or cross-shop label and the product
            ' count map. Selecttaocan and Selecttaocancishu are not raised here.
            RaiseEvent SelectMember(sender.SelectedItems(0).tag, ListViewEx1.SelectedItems(0).SubItems(4).Text, chargecount)
        End If
    End Sub

    Private Sub MemberNoOrName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MemberNoOrName.KeyPress
        ' Chr(13) is the Enter key. Other keys just edit the box without searching.
        If e.KeyChar = Chr(13) Then
            CurrIndex = 0
            LoadVwList()
        End If
    End Sub
End Class
