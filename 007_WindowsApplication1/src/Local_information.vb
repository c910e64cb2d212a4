' Copies one shop's data from a remote MySQL database into the local OleDb database: members with
' their grades, products with their groups, service charge counts, and deal history with detail
' lines and shopping guides. Each button handler follows the same path. It checks that a
' registration code is stored, calls panduan to set the shared flag bd, builds the shop filter
' from LORRIDEX.MK.Sn, then walks the server rows and adds only those with no local match. Helpers
' hand results back through form fields (huiyuanbh, bianhao and lb, huiyanbID, PRODUCTINFO and
' PRODUCTNO, ygxingmin and ygbianhao) rather than return values, so each helper must run before
' its field is read. Rows are matched across the two databases by member number, product number
' and name, or grade and group name, because ids differ between them.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CallaFen
Public Class Local_information
    ''' <summary>
    ''' Server table wrappers, each bound to one table over the shared connection. Many methods
    ''' reassign them, so a helper can replace the table a caller last set. Callers fetch their row
    ''' sets before calling helpers, which keeps the data already read intact.
    ''' </summary>
    Dim mySQL1, mySQL2, mySQL3, mySQL4, mySQL5, mySQL6 As CallaFen.LanlaLinMySQlDb
    ''' <summary>
    ''' Pooling is off and the charset is gb2312 so Chinese text reads correctly. "allow zero
    ''' datetime=true" goes in through the password slot and ends up as its own key after the
    ''' password. With it, date columns come back as MySqlDateTime values, whose Value fails on zero
    ''' dates; the member import's inner Try relies on that.
    ''' </summary>
    Public mysqlconnStr As String = String.Format("server={0};user id={1}; password={2}; database=mksytem_manager; pooling=false;charset=gb2312", "db.example", "YOUR_DB_USER", "YOUR_DB_PASSWORD;allow zero datetime=true")
    ''' <summary>
    ''' One connection object is shared by every server table wrapper the form creates.
    ''' </summary>
    Dim mysqlconn As MySql.Data.MySqlClient.MySqlConnection = New MySql.Data.MySqlClient.MySqlConnection(mysqlconnStr)
    ''' <summary>
    ''' The stored system row. Its Reg_No is the registration code that panduan compares with the
    ''' typed code and that Sn turns into the shop filter.
    ''' </summary>
    Dim myloadSysInfo As DataRow = LORRIDEX.MK.loadSysInfo
    ''' <summary>
    ''' Holds the shop keys Site_No, Head_Office and Branch_Office that LORRIDEX.MK.Sn returns for the
    ''' registration code. Every server query is filtered by them, so only this shop's rows come
    ''' down.
    ''' </summary>
    Private mysn1 As New Hashtable() '反注册码
    ''' <summary>
    ''' Scratch query text reused by the local existence checks; each use overwrites it.
    ''' </summary>
    Dim StrSQL As String = ""
    ''' <summary>
    ''' Bound to the local admin table and read only by panduan for the admin password. The handlers
    ''' declare their own local mysa, which hides this field inside them.
    ''' </summary>
    Private mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "SYS_ADMIN") '//系统密码
    ''' <summary>
    ''' huiyuanbh receives a grade name from huiyuan or huiyuan1. bianhao and lb receive a group
    ''' name and group type from shangping or shangping1.
    ''' </summary>
    Dim huiyuanbh, bianhao, lb As String
    ''' <summary>
    ''' Permission result written by panduan on every path it takes. It starts True, but each
    ''' handler calls panduan first, so the starting value is always overwritten before it is read.
    ''' </summary>
    Dim bd As Boolean = True
    ''' <summary>
    ''' Local Member_ID found by xiaodui. It is held as text and starts as "0"; the tests against 0
    ''' rely on VB's implicit conversion.
    ''' </summary>
    Dim huiyanbID As String = 0 '恢复会员ID
    ''' <summary>
    ''' Local PRODUCT_INFO_ID found by xiaoduishangping, or 0 when the product cannot be mapped.
    ''' </summary>
    Dim PRODUCTINFO As Integer '商品信息
    ''' <summary>
    ''' Local PRODUCT_NO found by xiaoduishangping. Only PRODUCTINFO is reset on a miss, so this can
    ''' keep the number of an earlier product.
    ''' </summary>
    Dim PRODUCTNO As String = "" '商品编号
    ''' <summary>
    ''' Form number taken by yuangongID; it is the source of the number given to a newly created
    ''' guide.
    ''' </summary>
    Dim CurrFormNo1 As String
    ''' <summary>
    ''' Guide name that yuangong found locally on its last successful lookup.
    ''' </summary>
    Dim yuangongxinm As String = ""
    Dim ygidh As Double
    ''' <summary>
    ''' Set by yuangongID: the guide name read from a deal's detail lines, and a generated guide
    ''' number for a name with no local match.
    ''' </summary>
    Dim ygbianhao, ygxingmin As String

    '****会员数据更新
    Private Sub huiyuanjilu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiyuanjilu.Click
        Try
            If myloadSysInfo("Reg_No") <> "" Then
                panduan() '密码判断
                If bd = True Then '是否有权限更新
                    mySQL1 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop_quanxian") '店铺权限
                    mySQL2 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "member") '会员
                    mySQL3 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "member_grade") '会员等级
                    Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "MEMBER") '会员
                    Dim mysa1 As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "MEMBER_GRADE") '会员等级
                    Dim mywhere, mydate As String
                    ' Stored in the field so the other helpers work with the same shop keys.
                    mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
                    mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "'"

                    ' A shop with no shop_quanxian row on the server ends the handler here without
                    ' any message.
                    Dim dt As DataTable = mySQL1.Find("", mywhere, "")

                    Dim hs As New Hashtable
                    If dt.Rows.Count > 0 Then
                        ' All members of the shop are fetched at once; helpers called later in the
                        ' loop reassign mySQL2 without touching this table.
                        Dim dirt As DataTable = mySQL2.Find("", mywhere, "")
                        Dim dr As DataRow
                        Dim myliwu1 As Integer = dirt.Rows.Count
                        ProgressBar1.Value = 0
                        ProgressBar1.Minimum = 0
                        ' Maximum is the row count, and PerformStep runs once per row.
                        ProgressBar1.Maximum = myliwu1
                        StrSQL = ""
                        ' The progress bar steps once for every server row, skipped or not, so it
                        ' ends exactly at Maximum.
                        For Each dr In dirt.Rows
                            Dim hs1 As New Hashtable
                            StrSQL = "select * from MEMBER where MEMBER_NO='" & SqlText(dr("MEMBER_NO")) & "'"
                            ' A member whose number already exists locally is skipped entirely, so
                            ' running the import again adds only members that are new.
                            If mysa.Find(StrSQL).Rows.Count <= 0 Then
                                ' Members with no grade id are not imported.
                                If dr("MEMBER_GRADE_ID").ToString <> "" Then '会员等级编号
                                    hs1.Add("MEMBER_NO", dr("MEMBER_NO"))
                                    hs1.Add("BONUS", dr("BONUS"))
                                    ' This query only tests whether the shop has any grade rows on
                                    ' the server, not this member's grade, and it runs again for
                                    ' every member. When the shop has none, every member falls
                                    ' back to the default grade name.
                                    Dim mytable As DataTable = mySQL3.Find("", mywhere, "")
                                    If mytable.Rows.Count > 0 Then '判断会员等级名称是否存在
                                        ' For example, grade id 3 with server grade name "Gold"
                                        ' makes huiyuan add a local "Gold" grade if one is missing
                                        ' and leave huiyuanbh = "Gold".
                                        huiyuan(dr("MEMBER_GRADE_ID"))
                                    Else
                                        huiyuan1()
                                    End If
                                    ' Members link to local grades by name, not by id. huiyuanbh
                                    ' is a field; if huiyuan found no server grade it holds the
                                    ' default grade name. If no local grade has the name,
                                    ' Rows(0) throws and the outer Catch ends the run; members
                                    ' already added stay.
                                    Dim gradeTable As DataTable = mysa1.Find("", "GRADE_NAME='" & SqlText(huiyuanbh) & "'", "")
                                    hs1.Add("MEMBER_GRADE_ID", gradeTable.Rows(0)("MEMBER_GRADE_ID"))
                                    hs1.Add("LEAVING_DEAL_TIMES", dr("LEAVING_DEAL_TIMES"))
                                    hs1.Add("BALANCE", dr("BALANCE"))
                                    ' An empty or null debt balance is stored as 0.
                                    If dr("Owe_Money").ToString <> "" Then '欠款余额
                                        hs1.Add("Owe_Money", dr("Owe_Money"))
                                    Else
                                        hs1.Add("Owe_Money", 0)
                                    End If
                                    hs1.Add("SEX", dr("SEX"))
                                    hs1.Add("MEMBER_NAME", dr("MEMBER_NAME"))
                                    hs1.Add("MEMBER_PASSWORD", dr("MEMBER_PASSWORD"))
                                    hs1.Add("IDENTITY_NO", dr("IDENTITY_NO"))
                                    hs1.Add("IDENTITY_TYPE", dr("IDENTITY_TYPE"))
                                    hs1.Add("MOBILE_NO", dr("MOBILE_NO"))
                                    hs1.Add("TEL", dr("TEL"))
                                    hs1.Add("EMAIL", dr("EMAIL"))
                                    hs1.Add("QQ", dr("QQ"))
                                    ' If reading any of the three dates fails, the keys added
                                    ' before the failure stay in hs1. The Catch therefore adds
                                    ' only what is still missing: REG_DATE is always the last to
                                    ' be read, VALIDITY_DATE is guarded by ContainsKey, and
                                    ' BIRTHDAY_YEAR is added only for a zero year.
                                    Try
                                        hs1.Add("BIRTHDAY_YEAR", Format(dr("BIRTHDAY_YEAR").Value, "yyyy-MM-dd"))
                                        hs1.Add("VALIDITY_DATE", Format(dr("VALIDITY_DATE").Value, "yyyy-MM-dd HH:mm:ss"))
                                        hs1.Add("REG_DATE", Format(dr("REG_DATE").Value, "yyyy-MM-dd HH:mm:ss"))
                                    Catch ex As Exception
                                        ' A birthday with year 0 but a real month and day keeps
                                        ' them in year 0001: month 5 and day 12 give "0001-5-12",
                                        ' which formats to 0001-05-12. If the month or day is zero
                                        ' as well, today's date is used.
                                        If dr("BIRTHDAY_YEAR").year <= 0 Then

                                            If dr("BIRTHDAY_YEAR").Month > 0 And dr("BIRTHDAY_YEAR").day > 0 Then
                                                hs1.Add("BIRTHDAY_YEAR", Format(CDate("0001" & "-" & dr("BIRTHDAY_YEAR").Month.ToString & "-" & dr("BIRTHDAY_YEAR").day.ToString), "yyyy-MM-dd"))
                                            Else
                                                hs1.Add("BIRTHDAY_YEAR", Format(Now(), "yyyy-MM-dd"))
                                            End If
                                        End If
                                        ' On this path a validity date not read above becomes the
                                        ' import day, without its time part, and the registration
                                        ' date the import moment.
                                        If Not hs1.ContainsKey("VALIDITY_DATE") Then hs1.Add("VALIDITY_DATE", Format(Now(), "yyyy-MM-dd"))
                                        hs1.Add("REG_DATE", Format(Now(), "yyyy-MM-dd HH:mm:ss"))
                                    End Try

                                    hs1.Add("COMPANY", dr("COMPANY"))
                                    hs1.Add("ADDRESS", dr("ADDRESS"))
                                    hs1.Add("CUSTOM_C1", dr("CUSTOM_C1"))
                                    hs1.Add("CUSTOM_C2", dr("CUSTOM_C2"))
                                    hs1.Add("CUSTOM_C3", dr("CUSTOM_C3"))
                                    hs1.Add("CUSTOM_C4", dr("CUSTOM_C4"))
                                    hs1.Add("COMMENT", dr("COMMENT"))
                                    ' Every imported member is marked active with "Y", whatever
                                    ' its state on the server.
                                    hs1.Add("MEMBER_STATE", "Y")
                                    mysa.Add(hs1)
                                End If
                                hs1 = Nothing
                            End If
                            ProgressBar1.Step = 1
                            ProgressBar1.PerformStep()
                        Next
                        ' The success message appears even when every member was already local and
                        ' nothing was added.
                        MsgBox("   " & "恭喜您，会员更新完成！" & "   ", MsgBoxStyle.Information, "会员更新")
                    End If
                End If
            Else
                MsgBox("   " & "系统没有输入注册码,请输入注册码！" & "   ", MsgBoxStyle.Information, "未填注册码")
            End If
        Catch ex As Exception
            ' Any exception, including a missing local grade or a failed insert, ends the whole
            ' run with this one message. Rows added before it remain.
            MsgBox("   " & "对不起，会员更新失败！" & "   ", MsgBoxStyle.Information, "更新失败")
        End Try
    End Sub

    '*****会员列表更新
    Public Sub huiyuan(ByVal bh As Integer)
        Dim mywhere, mydate As String
        Dim mysn1 As New Hashtable()
        Try
            ' Setting the default name first means that, when the server has no grade with this
            ' id, the caller gets the default grade.
            huiyuan1()
            Dim mytable As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "MEMBER_GRADE")

            mySQL2 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "member_grade") '会员等级
            mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
            ' bh is an Integer, so it is placed in the filter without quotes.
            mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "'and MEMBER_GRADE_ID=" & bh & ""

            Dim dt As DataTable = mySQL2.Find("", mywhere, "")
            Dim dr As DataRow
            For Each dr In dt.Rows
                StrSQL = "select * from MEMBER_GRADE where GRADE_NAME='" & SqlText(dr("GRADE_NAME")) & "'"
                ' Local grades are matched by name only. A grade that already exists keeps its
                ' local discount and is not updated.
                If mytable.Find(StrSQL).Rows.Count <= 0 Then
                    Dim hs As New Hashtable
                    hs.Add("GRADE_NAME", dr("GRADE_NAME"))
                    hs.Add("DISCOUNT_PERCENT", dr("DISCOUNT_PERCENT"))
                    mytable.Add(hs)
                    hs = Nothing
                End If
                ' With several matching rows the last GRADE_NAME wins. Errors are swallowed and
                ' leave huiyuanbh at the name last set.
                huiyuanbh = dr("GRADE_NAME")
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts the fallback grade name into huiyuanbh; the member import then looks this name up
    ''' locally.
    ''' </summary>
    Public Sub huiyuan1()
        Try

            huiyuanbh = "普通会员"

        Catch ex As Exception

        End Try
    End Sub
    '****商品记录更新
    Private Sub shangpingjilu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shangpingjilu.Click
        Dim mysn1 As New Hashtable()
        Try
            ' ToString makes a null registration code read as empty, so this takes the "no
            ' registration code" branch instead of throwing.
            If myloadSysInfo("Reg_No").ToString <> "" Then
                panduan() '密码判断
                If bd = True Then '是否有权限更新
                    Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "PRODUCT_INFO")
                    Dim mysa1 As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "PRODUCT_GROUP") '产品类别表
                    mySQL1 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop_quanxian") '管理系统。店铺权限
                    mySQL2 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "product_info") '商品信息表
                    mySQL3 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "product_group") '商品分组表
                    Dim mywhere, mydate As String
                    mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
                    mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "'"
                    Dim dt As DataTable = mySQL1.Find("", mywhere, "")
                    If dt.Rows.Count > 0 Then
                        Dim dirt As DataTable = mySQL2.Find("", mywhere, "")
                        Dim dr As DataRow
                        Dim myliwu1 As Integer = dirt.Rows.Count
                        ProgressBar1.Value = 0
                        ProgressBar1.Minimum = 0
                        ProgressBar1.Maximum = myliwu1
                        For Each dr In dirt.Rows
                            ' A product counts as present only when both its number and its name
                            ' match. A product renamed on the server is therefore added again as a
                            ' new row.
                            StrSQL = "select * from PRODUCT_INFO where PRODUCT_NO='" & SqlText(dr("PRODUCT_NO")) & "'and PRODUCT_NAME='" & SqlText(dr("PRODUCT_NAME")) & "'"
                            If mysa.Find(StrSQL).Rows.Count <= 0 Then
                                Dim hs As New Hashtable
                                ' Products with no group id are not imported.
                                If dr("PRODUCT_GROUP_ID").ToString <> "" Then
                                    ' As in the member import, this only tests whether the shop
                                    ' has any group rows on the server at all.
                                    Dim mytable As DataTable = mySQL3.Find("", mywhere, "")
                                    If mytable.Rows.Count > 0 Then '判断商品列表
                                        shangping(dr("PRODUCT_GROUP_ID"))
                                    Else
                                        ' With no server groups, shangping1 makes a placeholder
                                        ' group named "未载入商品编号" whose type is the product's own
                                        ' type.
                                        shangping1(dr("PRODUCT_Type"))
                                    End If
                                    ' bianhao and lb are fields. If shangping finds no server
                                    ' group for the id, they still hold the previous product's
                                    ' group. On the first product of a fresh form they are empty,
                                    ' and the product is skipped.
                                    If Not bianhao = "" And Not lb = "" Then
                                        ' The local group must match both name and type. Rows(0)
                                        ' throws when there is none, and the outer Catch ends the
                                        ' run.
                                        Dim product As DataTable = mysa1.Find("", "GROUP_NAME='" & SqlText(bianhao) & "'and GROUP_Type='" & SqlText(lb) & "'", "")
                                        hs.Add("PRODUCT_GROUP_ID", product.Rows(0)("PRODUCT_GROUP_ID"))
                                        hs.Add("PRODUCT_NO", dr("PRODUCT_NO"))
                                        hs.Add("PRODUCT_NAME", dr("PRODUCT_NAME"))
                                        hs.Add("SALE_PRICE", dr("SALE_PRICE"))
                                        hs.Add("STOCK_NUM", dr("STOCK_NUM"))
                                        ' Only rows of type "商品" get purchase price, minimum
                                        ' stock, type, barcode, commission percentage, Way_ID and
                                        ' unit. Rows of any other type are added with only group,
                                        ' number, name, sale price and stock.
                                        If dr("PRODUCT_Type").ToString = "商品" Then
                                            If dr("Purchase_PRICE").ToString <> "" Then
                                                hs.Add("Purchase_PRICE", dr("Purchase_PRICE"))
                                            Else
                                                hs.Add("Purchase_PRICE", 0)
                                            End If
                                            If dr("Min_STOCK_NUM").ToString <> "" And dr("PRODUCT_Type").ToString = "商品" Then
                                                hs.Add("Min_STOCK_NUM", dr("Min_STOCK_NUM"))
                                            End If
                                            hs.Add("PRODUCT_Type", dr("PRODUCT_Type"))
                                            hs.Add("Bar_Code", dr("Bar_Code"))
                                            ' An empty commission percentage or Way_ID is stored
                                            ' as 0; an empty minimum stock is left out of the row.
                                            If dr("Deduct_a_percentage").ToString <> "" Then
                                                hs.Add("Deduct_a_percentage", dr("Deduct_a_percentage"))
                                            Else
                                                hs.Add("Deduct_a_percentage", 0)
                                            End If
                                            If dr("Way_ID").ToString <> "" Then
                                                hs.Add("Way_ID", dr("Way_ID"))
                                            Else
                                                hs.Add("Way_ID", 0)
                                            End If
                                            hs.Add("STORAGE_UNITS", dr("STORAGE_UNITS"))

                                        End If
                                        mysa.Add(hs)
                                        hs = Nothing
                                    End If
                                End If
                            End If
                            ProgressBar1.Step = 1
                            ProgressBar1.PerformStep()
                        Next
                        MsgBox("   " & "恭喜您，商品更新完成！" & "   ", MsgBoxStyle.Information, "商品更新")
                    End If
                End If
            Else
                MsgBox("   " & "系统没有输入注册码,请输入注册码！" & "   ", MsgBoxStyle.Information, "未填注册码")
            End If
        Catch ex As Exception
            MsgBox("   " & "对不起，商品列表更新失败！" & "   ", MsgBoxStyle.Information, "更新失败")
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the server group with id bian for this shop, copies it locally by GROUP_NAME if
    ''' missing, and leaves its name and type in bianhao and lb. Errors are swallowed, and the
    ''' fields then keep their earlier values.
    ''' </summary>
    Public Sub shangping(ByVal bian As Integer) '商品分类
        Dim mywhere, mydate As String
        Dim mysn1 As New Hashtable()

        Try
            Dim mytable As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "PRODUCT_GROUP")
            mySQL2 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "product_group") '商品分组表
            mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
            ' Unlike the grade lookup, the id is compared here as quoted text.
            mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "'and PRODUCT_GROUP_ID='" & bian & "'"
            Dim dt As DataTable = mySQL2.Find("", mywhere, "")
            Dim dr As DataRow
            For Each dr In dt.Rows
                StrSQL = "select * from PRODUCT_GROUP where GROUP_NAME='" & SqlText(dr("GROUP_NAME")) & "'"
                ' The existence check uses the name only, while the caller looks the group up by
                ' name and type. A local group with the same name but another type blocks the
                ' copy, and the caller's lookup then misses.
                If mytable.Find(StrSQL).Rows.Count <= 0 Then
                    Dim hs As New Hashtable
                    hs.Add("GROUP_NAME", dr("GROUP_NAME"))
                    hs.Add("GROUP_Type", dr("GROUP_Type"))
                    mytable.Add(hs)
                    hs = Nothing
                End If
                ' When several server rows match, the last one decides the name and type.
                bianhao = dr("GROUP_NAME")
                lb = dr("GROUP_Type")
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds a placeholder group named "未载入商品编号" with type b1 and points bianhao and lb at it.
    ''' Unlike shangping, it does not look for an existing group first, so each call adds another
    ''' row.
    ''' </summary>
    Public Sub shangping1(ByVal b1 As String) '商品分类
        Try
            Dim mytable As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "PRODUCT_GROUP")

            Dim hs As New Hashtable
            hs.Add("GROUP_NAME", "未载入商品编号")
            hs.Add("GROUP_Type", b1)
            bianhao = "未载入商品编号"
            lb = b1
            mytable.Add(hs)
            hs = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets bd to True only when every check passes, in this order. The typed code must be
    ''' non-empty, equal the stored Reg_No and be 54 characters long. A password must be typed. The
    ''' server must return a shop_quanxian row whose Update_privileges is "YES". The password must
    ''' equal the first local admin row's ADMIN_PASSWORD. Each failure shows its own message and
    ''' focuses the field to correct.
    ''' </summary>
    Public Sub panduan()
        ' This read sits outside the Try, so an error here goes to the calling handler's Catch.
        Dim mydt As DataTable = mysa.Find("", "ADMIN_ID ='admin'", "")
        Try
            Dim mywhere As String

            mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码

            mySQL1 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop_quanxian") '店铺权限
            mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "'"
            Dim dt As DataTable = mySQL1.Find("", mywhere, "")
            Dim hs1 As New Hashtable

            If zhuche.Text.Trim <> "" Then
                ' Comparing with the stored code and checking the length of 54 together rejects a
                ' typed code that differs from the stored one by anything, including its length.
                If zhuche.Text.Trim = myloadSysInfo("Reg_No") And zhuche.Text.Trim.Length = 54 Then '判断注册号是否正确
                    If Not TextBoxX3.Text.Trim = "" Then
                        ' An empty result from the server is reported as a connection problem,
                        ' although it also happens when the server has no row for this shop.
                        If dt.Rows.Count > 0 Then
                            If dt.Rows(0)("Update_privileges").ToString = "YES" Then '更新权限
                                ' The emptiness check above trims the text, but this comparison
                                ' does not, so spaces around the password make it fail. If no
                                ' admin row exists, Rows(0) throws and the Catch sets bd to False
                                ' without a message.
                                If TextBoxX3.Text = mydt.Rows(0)("ADMIN_PASSWORD") Then
                                    bd = True
                                Else
                                    bd = False
                                    MsgBox("   " & "密码不正确，请重新输入！" & "   ", MsgBoxStyle.Information, "密码不正确")
                                    Me.TextBoxX3.Focus()
                                End If
                            Else
                                bd = False
                                MsgBox("   " & "你没有更新权限，请联系软件服务商！" & "   ", MsgBoxStyle.Information, "没有权限")
                                Me.zhuche.Focus()
                            End If
                        Else
                            bd = False
                            MsgBox("  " & "未连接服务器，请检查网络是否正常！" & "   ", MsgBoxStyle.Information, "未连接服务器")
                            Me.zhuche.Focus()
                        End If
                    Else
                        bd = False
                        MsgBox("   " & "请输入密码！" & "   ", MsgBoxStyle.Information, "未输入密码")
                        Me.TextBoxX3.Focus()
                    End If
                Else
                    bd = False
                    MsgBox("   " & "注册码不正确！" & "   ", MsgBoxStyle.Information, "注册码不正确")
                    Me.zhuche.Focus()
                End If
            Else
                bd = False
                MsgBox("   " & "请输入注册码！" & "   ", MsgBoxStyle.Information, "未输入注册码")
                Me.zhuche.Focus()
            End If
        Catch ex As Exception
            Me.zhuche.Focus()
            bd = False
        End Try
    End Sub

    ''' <summary>
    ''' The registration code box takes focus first because it is the first field panduan checks.
    ''' </summary>
    Private Sub Local_information_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.zhuche.Focus()
    End Sub

    '服务充值更新列表
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Try
            If myloadSysInfo("Reg_No") <> "" Then
                panduan() '密码判断
                If bd = True Then '是否有权限更新
                    Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "CHARGE_COUNT") '会员服务

                    mySQL4 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "CHARGE_COUNT") '会员服务
                    Dim mywhere, mydate1 As String
                    mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
                    mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "'"
                    Dim dirt As DataTable = mySQL4.Find("", mywhere, "")
                    Dim dt As DataTable = mysa.Find("", "", "")

                    ' When the server has no charge rows for this shop, nothing is deleted or
                    ' added and no message is shown.
                    If dirt.Rows.Count > 0 Then
                        If dt.Rows.Count > 0 Then
                            If MsgBox(" 是否删除所以充值记录，如果删除所有充值记录将被清除？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "充值更改") = MsgBoxResult.No Then
                                Return
                            End If
                            '删除以前的所有充值记录
                            mysa.Delete("")
                        Else
                            Dim dr As DataRow
                            For Each dr In dirt.Rows
                                Dim hs1 As New Hashtable
                                ' These two calls must come first: they set huiyanbID, PRODUCTINFO
                                ' and PRODUCTNO for this row.
                                xiaodui(dr("Member_ID")) '消兑会员
                                xiaoduishangping(dr("Product_Info_ID")) '消兑商品
                                ' A row is added only when both its member and its product map to
                                ' local rows. The progress bar steps only for rows that were
                                ' added.
                                If huiyanbID <> 0 And Not PRODUCTINFO = 0 And Not PRODUCTNO = "" Then
                                    hs1.Add("Member_ID", huiyanbID)
                                    hs1.Add("Product_Info_ID", PRODUCTINFO)
                                    hs1.Add("PRODUCT_NO", PRODUCTNO)
                                    hs1.Add("LEAVING_DEAL_TIMES", dr("LEAVING_DEAL_TIMES"))
                                    mysa.Add(hs1)
                                    ProgressBar1.Step = 1
                                    ProgressBar1.PerformStep()
                                End If
                            Next
                            MsgBox("   " & "恭喜您，会员服务充值更新完成！" & "   ", MsgBoxStyle.Information, "服务充值更新")
                        End If
                    End If
                End If
            Else
                MsgBox("   " & "系统没有输入注册码,请输入注册码！" & "   ", MsgBoxStyle.Information, "未填注册码")
            End If
        Catch ex As Exception
            MsgBox("   " & "对不起，服务充值列表更新失败！" & "   ", MsgBoxStyle.Information, "更新失败")
        End Try
    End Sub

    ''' <summary>
    ''' Maps a server Member_ID to a local one by MEMBER_NO. For example, server id 15 with number
    ''' "A001" and a local "A001" stored under id 7 leaves huiyanbID = 7. The server wrapper fields
    ''' it reassigns stay bound to their new tables after the call.
    ''' </summary>
    Public Sub xiaodui(ByVal xd As Integer) '消兑会员
        Dim mywhere, mydate As String
        Dim huiyuanbianhao As String = ""
        mySQL2 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "member") '会员

        Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "member") '会员

        mySQL4 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "CHARGE_COUNT") '会员服务
        mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
        mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "' "
        ' xd is an Integer, so it is placed unquoted. Only the first matching row is used.
        Dim dirt As DataTable = mySQL2.Find("", mywhere + "and Member_ID" & "=" & xd, "")
        If dirt.Rows.Count > 0 Then
            huiyuanbianhao = dirt.Rows(0)("MEMBER_NO")
        End If
        ' huiyanbID is reset to 0 when the server row is missing, has no MEMBER_NO, or has no
        ' local MEMBER_NO match.
        If Not huiyuanbianhao = "" Then
            Dim dt As DataTable = mysa.Find("", "MEMBER_NO" & "='" & SqlText(huiyuanbianhao) & "'", "")
            If dt.Rows.Count > 0 Then
                huiyanbID = dt.Rows(0)("Member_ID")
            Else
                huiyanbID = 0
            End If
        Else
            huiyanbID = 0
        End If

    End Sub
    ''' <summary>
    ''' Maps a server PRODUCT_INFO_ID to a local one by PRODUCT_NO. It sets PRODUCTINFO and
    ''' PRODUCTNO from the first local row with that number.
    ''' </summary>
    Public Sub xiaoduishangping(ByVal xdsp As Integer) '消兑商品
        Dim mywhere, mydate As String
        Dim huiyuanbianhao As String = ""
        mySQL2 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "PRODUCT_INFO") '商品信息

        Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "PRODUCT_INFO") '商品信息

        mySQL4 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "CHARGE_COUNT") '会员服务
        mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
        mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "' "
        ' The product name is not compared here, so two local products sharing a number resolve to
        ' whichever the local query returns first.
        Dim mi As DataTable = mySQL2.Find("", mywhere + "and PRODUCT_INFO_ID" & "=" & xdsp, "")
        If mi.Rows.Count > 0 Then
            huiyuanbianhao = mi.Rows(0)("PRODUCT_NO")
        End If
        If Not huiyuanbianhao = "" Then
            Dim dt As DataTable = mysa.Find("", "PRODUCT_NO" & "='" & SqlText(huiyuanbianhao) & "'", "")
            PRODUCTINFO = 0
            If dt.Rows.Count > 0 Then
                PRODUCTINFO = dt.Rows(0)("PRODUCT_INFO_ID")
                PRODUCTNO = dt.Rows(0)("PRODUCT_NO")
            End If
        Else
            PRODUCTINFO = 0
        End If

    End Sub

    '*****充值记录更新
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Try
            If myloadSysInfo("Reg_No") <> "" Then
                panduan() '密码判断
                If bd = True Then '是否有权限更新
                    Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "CHARGE_HISTORY") '充值历史纪录
                    Dim mysa1 As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "CHARGE_DETAIL") '充值历史纪录明细


                    mySQL5 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "CHARGE_HISTORY") '充值历史纪录
                    mySQL6 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "CHARGE_DETAIL") '充值历史纪录明细
                    Dim mywhere, mydate1 As String
                    mysn1 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
                    mywhere = " Site_No='" & mysn1("Site_No") & "' and Head_Office='" & mysn1("Head_Office") & "' and Branch_Office='" & mysn1("Branch_Office") & "'"
                    Dim dirt As DataTable = mySQL4.Find("", mywhere, "")
                    If dirt.Rows.Count > 0 Then

                    End If
                End If
            Else
                MsgBox("   " & "系统没有输入注册码,请输入注册码！" & "   ", MsgBoxStyle.Information, "未填注册码")
            End If
        Catch ex As Exception
            MsgBox("   " & "对不起，商品列表更新失败！" & "   ", MsgBoxStyle.Information, "更新失败")
        End Try
    End Sub

    '*****消费记录更新
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Dim mysn2 As New Hashtable()
        Dim hs As New Hashtable()
        Try
            If myloadSysInfo("Reg_No").ToString <> "" Then
                panduan() '密码判断
                If bd = True Then '是否有权限更新
                    Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "DEAL_HISTORY") '消费历史
                    Dim mysa1 As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "DEAL_DETAIL") '消费历史明细
                    ' Here the gate is the server's shop table, not shop_quanxian as in the other
                    ' imports.
                    mySQL1 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop") '管理系统店铺信息
                    mySQL2 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "deal_history") '消费历史
                    mySQL3 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "deal_detail") '消费历史明细
                    Dim mytable As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "DEAL_HISTORY")
                    Dim mytable1 As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "DEAL_DETAIL")
                    Dim mywhere, mydate, mydate1 As String
                    mysn2 = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No")) '反注册码
                    mywhere = " Site_No='" & mysn2("Site_No") & "' and Head_Office='" & mysn2("Head_Office") & "' and Branch_Office='" & mysn2("Branch_Office") & "'"
                    ' AddMonths(-3) keeps the day of the month where it exists and clamps it
                    ' otherwise. The filter compares DEAL_DATETIME with midnight of that day.
                    mydate = "and DEAL_DATETIME>='" & Format(Now.AddMonths(-3), "yyyy-MM-dd") & "'"
                    Dim dt As DataTable = mySQL1.Find("", mywhere, "")
                    Dim dr As DataRow
                    If dt.Rows.Count > 0 Then
                        Dim dirt As DataTable = mySQL2.Find("", mywhere & mydate, "")
                        Dim myliwu1 As Integer = dirt.Rows.Count
                        If myliwu1 > 0 Then


                            ProgressBar1.Value = 0
                            ProgressBar1.Minimum = 0
                            ProgressBar1.Maximum = myliwu1
                            For Each dr In dirt.Rows
                                ' Deals with no id are skipped without a progress step, so the bar
                                ' can stop short of Maximum.
                                If dr("DEAL_HISTORY_ID").ToString <> "" Then
                                    ' Deal ids are kept as they are on the server. Local
                                    ' duplicates are therefore found by id, not by a natural key
                                    ' as with members and products.
                                    Dim dirt1 As DataTable = mytable.Find("", "DEAL_HISTORY_ID=" & "'" & SqlText(dr("DEAL_HISTORY_ID")) & "'", "")
                                    If dirt1.Rows.Count <= 0 Then
                                        ' The string returned by yuangong is converted to Double.
                                        ' A deal is copied only when that value is above zero, so
                                        ' the "-1" of an unresolved guide leaves the deal out.
                                        Dim cwgh As Double = yuangong(mysn2, Val(dr("SHOPPING_GUIDE_ID").ToString), dr("DEAL_HISTORY_ID"))
                                        If cwgh > 0 Then
                                            hs = New Hashtable
                                            hs.Add("DEAL_HISTORY_ID", dr("DEAL_HISTORY_ID"))
                                            ' The deal's MEMBER_NO is passed to xiaodui as a
                                            ' server Member_ID. Text that Val cannot read becomes
                                            ' 0, and that normally maps to no member.
                                            xiaodui(CInt(Val(dr("MEMBER_NO"))))

                                            ' The local member id goes in, or 0 when the member
                                            ' could not be mapped.
                                            hs.Add("MEMBER_NO", Val(huiyanbID))
                                            hs.Add("OPERATOR_ID", dr("OPERATOR_ID"))
                                            Dim tsg As Date
                                            ' An empty deal time is replaced by the import moment,
                                            ' written in the current culture's format.
                                            If dr("DEAL_DATETIME").ToString <> "" Then
                                                tsg = dr("DEAL_DATETIME").value
                                                hs.Add("DEAL_DATETIME", dr("DEAL_DATETIME").ToString)
                                            Else
                                                hs.Add("DEAL_DATETIME", Now().ToString)
                                            End If
                                            If dr("DEAL_DATE").ToString <> "" Then
                                                ' The date is parsed and reduced to the current
                                                ' culture's short date text.
                                                hs.Add("DEAL_DATE", CDate(dr("DEAL_DATE").ToString).ToShortDateString)
                                            Else
                                                hs.Add("DEAL_DATE", Now().ToShortDateString)
                                            End If
                                            ' Val on the ToString text turns a null or empty
                                            ' amount into 0. It reads only the leading number with
                                            ' a period decimal, so "12.5" gives 12.5 and "" gives
                                            ' 0.
                                            hs.Add("YINGSHOU_MONEY", Val(dr("YINGSHOU_MONEY").ToString)) '应收
                                            hs.Add("SHISHOU_MONEY", Val(dr("SHISHOU_MONEY").ToString)) '实收
                                            hs.Add("YOUHUI_MONEY", Val(dr("YOUHUI_MONEY").ToString)) '优惠
                                            hs.Add("SHISHOU_CASH", Val(dr("SHISHOU_CASH").ToString)) '实收现金
                                            hs.Add("KOUCHU_CARD_BALANCE", Val(dr("KOUCHU_CARD_BALANCE").ToString)) '扣除会员卡余额
                                            hs.Add("KOUCHU_DEALTIME", Val(dr("KOUCHU_DEALTIME").ToString)) '扣除消费次数
                                            hs.Add("Vouchers", Val(dr("Vouchers").ToString)) '代金券
                                            hs.Add("Bank_Card", Val(dr("Bank_Card").ToString)) '银行卡
                                            hs.Add("BONUS", Val(dr("BONUS").ToString)) '红利
                                            hs.Add("Redeemable_For_Cash", Val(dr("Redeemable_For_Cash").ToString)) '代金
                                            hs.Add("Check_1", Val(dr("Check_1").ToString)) '支票
                                            hs.Add("Deposit", Val(dr("Deposit").ToString)) '定金
                                            hs.Add("Free_Single", Val(dr("Free_Single").ToString)) '免单
                                            hs.Add("Other", Val(dr("Other").ToString)) '其他
                                            hs.Add("GET_BONUS", Val(dr("GET_BONUS").ToString)) '获得红利
                                            hs.Add("PAY_TYPE", dr("PAY_TYPE").ToString) '支付类型
                                            hs.Add("Payment", dr("Payment").ToString) '支付类型
                                            ' yuangong runs again for this column and once more
                                            ' for the detail lines. The first call has already
                                            ' added any missing guide, so the later calls find it
                                            ' and add no further guide.
                                            hs.Add("SHOPPING_GUIDE_ID", yuangong(mysn2, Val(dr("SHOPPING_GUIDE_ID").ToString), dr("DEAL_HISTORY_ID"))) '员工编号
                                            hs.Add("Change1", Val(dr("Change1").ToString)) '找零
                                            hs.Add("COMMENT", dr("COMMENT").ToString) '备注
                                            hs.Add("TOTAL_COMMISSION", Val(dr("TOTAL_COMMISSION").ToString)) '总佣金
                                            hs.Add("Owe_Money", Val(dr("Owe_Money").ToString)) '欠款余额 
                                            hs.Add("Service_No", dr("Service_No").ToString) '服务流水号
                                            hs.Add("Classification", dr("Classification").ToString) '分类 
                                            If dr("Item_Amount").ToString <> "" Then
                                                hs.Add("Item_Amount", Val(dr("Item_Amount").ToString))
                                            Else
                                                hs.Add("Item_Amount", 0)
                                            End If

                                            ' The header row is added before its detail lines;
                                            ' xiaofeiminxi relies on huiyanbID, which was set by
                                            ' the xiaodui call above.
                                            mytable.Add(hs)
                                            xiaofeiminxi(mysn2, dr("DEAL_HISTORY_ID"), yuangong(mysn2, Val(dr("SHOPPING_GUIDE_ID").ToString), dr("DEAL_HISTORY_ID")))
                                        End If
                                    End If
                                    ProgressBar1.Step = 1
                                    ProgressBar1.PerformStep()
                                End If


                            Next
                            hs = Nothing
                        End If
                        ' Shown whenever the shop row exists, including when there were no deals
                        ' to copy.
                        MsgBox("   " & "恭喜您，商品更新完成！" & "   ", MsgBoxStyle.Information, "商品更新")
                    End If
                End If
            Else
                MsgBox("   " & "系统没有输入注册码,请输入注册码！" & "   ", MsgBoxStyle.Information, "未填注册码")
            End If
        Catch ex As Exception
            MsgBox("   " & "对不起，商品列表更新失败！" & "   ", MsgBoxStyle.Information, "更新失败")
        End Try
    End Sub
    '*****消费记录更新明细更新
    Public Sub xiaofeiminxi(ByVal mysn2 As Hashtable, ByVal xiliehao As String, ByVal ygid As String)
        Dim hs As New Hashtable()
        mySQL4 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "deal_detail") '消费历史明细
        Dim mytable1 As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "DEAL_DETAIL")
        Dim mywhere, mydate1 As String
        mywhere = " Site_No='" & mysn2("Site_No") & "' and Head_Office='" & mysn2("Head_Office") & "' and Branch_Office='" & mysn2("Branch_Office") & "'"
        ' SqlNumber keeps the id numeric in the filter. An id that is not a number becomes NULL
        ' and fetches no lines.
        mydate1 = "and DEAL_HISTORY_ID=" & SqlNumber(xiliehao)
        Dim dirt As DataTable = mySQL4.Find("", mywhere & mydate1, "")
        If dirt.Rows.Count > 0 Then
            ' The check is per deal id and runs once before the lines are copied, so a deal that
            ' already has local detail rows gets no further lines.
            Dim dirt1 As DataTable = mytable1.Find("", "DEAL_HISTORY_ID=" & "'" & SqlText(xiliehao) & "'", "")
            Dim dr As DataRow
            For Each dr In dirt.Rows
                ' Lines with no deal id are skipped one by one; the rest of the deal is still
                ' copied.
                If dr("DEAL_HISTORY_ID").ToString <> "" Then '会员消费明细 order_no
                    If dirt1.Rows.Count <= 0 Then
                        hs = New Hashtable
                        hs.Add("MEMBER_NO", huiyanbID)
                        hs.Add("DEAL_HISTORY_ID", dr("DEAL_HISTORY_ID").ToString)
                        hs.Add("SHOPPING_GUIDE_ID", ygid)
                        hs.Add("OPERATOR_ID", dr("OPERATOR_ID").ToString)
                        hs.Add("SHOPPING_GUIDE_NAME", dr("SHOPPING_GUIDE_NAME").ToString)
                        hs.Add("PRODUCT_INFO_ID", dr("PRODUCT_INFO_ID").ToString)
                        hs.Add("PRODUCT_NAME", dr("PRODUCT_NAME").ToString)
                        hs.Add("PRODUCT_GROUP_NAME", dr("PRODUCT_GROUP_NAME").ToString)
                        ' Amounts and counts go through Val, so null or empty values become 0;
                        ' text columns are copied as they are.
                        hs.Add("ORIGINAL_PRICE", Val(dr("ORIGINAL_PRICE").ToString)) '原价
                        hs.Add("DEAR_PRICE", Val(dr("DEAR_PRICE").ToString)) '决价
                        hs.Add("BUY_COUNT", Val(dr("BUY_COUNT").ToString)) '购买数量
                        hs.Add("TOTAL_PRICE", Val(dr("TOTAL_PRICE").ToString)) '总价金  
                        hs.Add("KOUCHU_DEALTIME", Val(dr("KOUCHU_DEALTIME").ToString)) '扣除消费次数
                        hs.Add("GET_BONUS", Val(dr("GET_BONUS").ToString)) '获得红利
                        hs.Add("DEAL_DATE", dr("DEAL_DATE").ToString) '消费日期
                        hs.Add("Deduct_a_percentage", Val(dr("Deduct_a_percentage").ToString)) '扣除百分比
                        hs.Add("COMMISSION_MONEY", Val(dr("COMMISSION_MONEY").ToString)) '佣金金额
                        hs.Add("PROPORTIONAL", dr("PROPORTIONAL").ToString) '员工佣金 按比例
                        hs.Add("PRODUCT_Type", dr("PRODUCT_Type").ToString) '产品类型：服务、商品
                        hs.Add("Purchase_PRICE", Val(dr("Purchase_PRICE").ToString)) '商品的进算单价
                        hs.Add("Service_No", dr("Service_No").ToString) '服务流水号
                        hs.Add("Classification", dr("Classification").ToString) '分类
                        hs.Add("Charge_package", Val(dr("Charge_package").ToString)) '充值包
                        hs.Add("Payment_category", dr("Payment_category").ToString) '分类
                        hs.Add("PRODUCT_GROUP_ID", ygid) '员工编号
                        mytable1.Add(hs)
                    End If
                End If
            Next
            hs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Resolves a server guide id to a local guide number, adding a guide locally when needed, and
    ''' returns "-1" when it cannot. If a local guide already has GUIDE_ID ygid, that id is
    ''' returned. Otherwise the guide is copied from the server by GUIDE_NO. If the server has no
    ''' guide at all, yuangongID takes the guide name from the deal's detail lines.
    ''' </summary>
    Public Function yuangong(ByVal mysn2 As Hashtable, ByVal ygid As Double, ByVal xlh As String) As String
        Dim mydt As DataTable
        ' The String holds "-1"; the caller's test for a value above zero depends on it.
        Dim yuangongbianhao As String = -1
        Dim mysa As CallaFen.CallaFen = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "SHOPPING_GUIDE") '导购员
        ' ygid is a Double from Val, so it is placed unquoted, and an unreadable id becomes 0.
        mydt = mysa.Find("", "GUIDE_ID =" & ygid, "")
        If mydt.Rows.Count > 0 Then '工号
            yuangongbianhao = ygid
        Else
            mySQL4 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shopping_guide") '员工档案
            Dim mywhere, mydate1 As String
            mywhere = " Site_No='" & mysn2("Site_No") & "' and Head_Office='" & mysn2("Head_Office") & "' and Branch_Office='" & mysn2("Branch_Office") & "'"
            Dim mywhere1 As String = ""
            Dim mydate11 As String
            mydate11 = " and GUIDE_ID=" & ygid
            Dim dirt As DataTable = mySQL4.Find("", mywhere & mydate11, "")
            Dim hs As New Hashtable()
            Dim mydt3 As DataTable = mysa.Find("", "GUIDE_ID =" & ygid, "") '找员工名称
            If mydt3.Rows.Count > 0 Then
                yuangongbianhao = ygid
            End If
            If dirt.Rows.Count > 0 Then
                For Each dr As DataRow In dirt.Rows
                    ' Server guides missing either a number or a name are neither copied nor used
                    ' as the result.
                    If dr("GUIDE_NO").ToString <> "" And dr("GUIDE_NAME").ToString <> "" Then
                        hs.Add("GUIDE_NO", dr("GUIDE_NO").ToString)
                        hs.Add("GUIDE_NAME", dr("GUIDE_NAME").ToString)
                        hs.Add("DUTIES_FIELD", "")
                        hs.Add("Staff_ID", "")
                        hs.Add("GENDER_FIELD", dr("GENDER_FIELD").ToString)
                        hs.Add("TEL_FIELD", dr("TEL_FIELD").ToString)
                        hs.Add("STAFF_WAGE", Val(dr("STAFF_WAGE").ToString)) '工资字段
                        hs.Add("INSTANT_COMMUNICATIONS", dr("INSTANT_COMMUNICATIONS").ToString)
                        hs.Add("ID_FIELD", dr("ID_FIELD").ToString)
                        hs.Add("STAFF_DATE", dr("STAFF_DATE").ToString)
                        hs.Add("INTO_THE_STORE", dr("INTO_THE_STORE").ToString)
                        hs.Add("E_MAIL", dr("E_MAIL").ToString)
                        hs.Add("ADDRESS_FIELD", dr("ADDRESS_FIELD").ToString)
                        hs.Add("REMARKS_FIELD", dr("REMARKS_FIELD").ToString)
                        hs.Add("Commission_type", Val(dr("Commission_type").ToString))
                        hs.Add("Amount", Val(dr("Amount").ToString))
                        hs.Add("A_fixed_amount", Val(dr("A_fixed_amount").ToString)) '员工固定提成
                        hs.Add("Consumption_Category", Val(dr("Consumption_Category").ToString))
                        hs.Add("Consumer_Commission", Val(dr("Consumer_Commission").ToString))
                        ' A guide is added only when its GUIDE_NO is not local yet, so repeated
                        ' imports do not create duplicates.
                        If mysa.Find("", "GUIDE_NO ='" & SqlText(dr("GUIDE_NO").ToString) & "'", "").Rows.Count <= 0 Then
                            mysa.Add(hs)
                        End If
                        ' Keeps the number of the last usable server guide; the lookup below uses
                        ' it.
                        mywhere1 = dr("GUIDE_NO").ToString
                    End If
                Next
                ' The copied guide is looked up locally by its GUIDE_NO; if none is found the
                ' result stays -1.
                Dim mydt4 As DataTable = mysa.Find("", "GUIDE_NO ='" & SqlText(mywhere1) & "'", "") '员工编号
                If mydt4.Rows.Count > 0 Then '工号
                    yuangongbianhao = mydt4.Rows(0)("GUIDE_NO")
                    yuangongxinm = mydt4.Rows(0)("GUIDE_NAME")

                End If
                hs = Nothing
            Else
                ' yuangongID returns False when none of the deal's guide names exists locally, and
                ' also when the deal has no detail lines. In the second case ygxingmin keeps the
                ' name from an earlier call.
                If yuangongID(mysn2, xlh) = False Then
                    If Not ygxingmin = "" Then
                        hs = New Hashtable
                        ' A created guide gets the number derived from a fresh form number, with
                        ' fixed defaults for gender, date, commission type and amounts.
                        hs.Add("GUIDE_NO", ygbianhao)
                        hs.Add("GUIDE_NAME", ygxingmin)
                        hs.Add("DUTIES_FIELD", "")
                        hs.Add("Staff_ID", "")
                        hs.Add("GENDER_FIELD", 2)
                        hs.Add("STAFF_DATE", 0)
                        hs.Add("Commission_type", 0)
                        hs.Add("Amount", 0)
                        hs.Add("Consumption_Category", 0)
                        hs.Add("Consumer_Commission", 0)
                        mysa.Add(hs)
                    End If
                    hs = Nothing
                End If
                ' The guide is looked up by name whether or not it was just added; the first local
                ' guide with that name supplies the result.
                Dim mydt4 As DataTable = mysa.Find("", "GUIDE_NAME ='" & SqlText(ygxingmin) & "'", "") '员工编号
                If mydt4.Rows.Count > 0 Then '工号

                    yuangongbianhao = mydt4.Rows(0)("GUIDE_NO")
                    yuangongxinm = mydt4.Rows(0)("GUIDE_NAME")
                End If
                hs = Nothing
            End If
        End If
        Return yuangongbianhao
    End Function

    ''' <summary>
    ''' Reads the server detail lines of deal xh and returns True as soon as one line's guide name
    ''' matches a local guide, with ygxingmin set to that name. If no line matches, it returns
    ''' False, with ygxingmin set to the last line's name and ygbianhao to a generated number.
    ''' </summary>
    Public Function yuangongID(ByVal mysn2 As Hashtable, ByVal xh As String) As Boolean
        Dim zaizhi As Boolean = False


        ' A new form number is taken on every call, even when no guide ends up being created.
        CurrFormNo1 = LORRIDEX.MK.CreateFormNo
        ygidh = 0
        mySQL4 = New CallaFen.LanlaLinMySQlDb(mysqlconn, "deal_detail") '会员消费明细 order_no
        Dim mywhere, mydate1, mydate11 As String
        mywhere = " Site_No='" & mysn2("Site_No") & "' and Head_Office='" & mysn2("Head_Office") & "' and Branch_Office='" & mysn2("Branch_Office") & "'"
        mydate11 = " and GUIDE_ID=" & xh
        ' SqlNumber keeps the deal id numeric; a non-numeric id fetches no lines, and the result
        ' is False.
        Dim dt As DataTable = mySQL4.Find("", mywhere & " and DEAL_HISTORY_ID=" & SqlNumber(xh), "")
        Dim ma As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "SHOPPING_GUIDE") '员工档案
        Dim hs1 As New Hashtable()
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                ' Names are compared exactly, so the same person spelled differently on the server
                ' gets a second local guide.
                Dim dirt As DataTable = ma.Find("", "GUIDE_NAME ='" & SqlText(dr("SHOPPING_GUIDE_NAME")) & "'", "") '员工编号
                If dirt.Rows.Count > 0 Then '判断员工是否存在
                    zaizhi = True
                    ygxingmin = dr("SHOPPING_GUIDE_NAME").ToString
                    Exit For
                Else
                    zaizhi = False
                    ygxingmin = dr("SHOPPING_GUIDE_NAME").ToString
                    ygbianhao = CurrFormNo1
                    ' Mid is 1-based: for a 16-character number it takes the 5 characters starting
                    ' at position 6. Numbers shorter than 12 characters are used whole.
                    If CurrFormNo1.Length >= 12 Then
                        ygbianhao = Mid(ygbianhao, ygbianhao.Length - 10, 5)
                    End If
                End If
            Next
        End If
        Return zaizhi
    End Function

    '引号转义后的字符串，用于拼接查询条件
    Private Function SqlText(ByVal value As Object) As String
        ' Null and DBNull become empty text, so a missing key matches only rows whose column is
        ' empty.
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        ' Doubling the quote keeps the value inside its quoted literal: a'b becomes a''b.
        Return Replace(value.ToString, "'", "''")
    End Function

    '数值查询条件，非数值时不匹配任何记录
    Private Function SqlNumber(ByVal value As Object) As String
        Dim number As Decimal
        ' NumberStyles.Number accepts a sign, a decimal point and thousands separators under the
        ' invariant culture, so " 1,234.5 " gives 1234.5. "abc" gives NULL, and col = NULL is
        ' never true in SQL.
        If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Decimal.TryParse(value.ToString.Trim, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, number) Then
            ' The value is written with the invariant culture, so the decimal separator is always
            ' a period whatever the machine's culture.
            Return number.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function
End Class
