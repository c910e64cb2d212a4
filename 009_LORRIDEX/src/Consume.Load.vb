' Sets up and tears down the Consume screen. On load, it opens OleConn, reads one settings row
' into SysInfo and fills the shopping guide combo boxes. It then uses the settings to pick the
' default payment tab, lock or unlock the bonus, discount and price boxes, show the commission
' grid columns and set the print copies. On dispose, it closes the connection and disposes the
' screen's dialogs. Every step after the settings read depends on SysInfo already being set.
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System
Imports DevComponents.Editors.DateTimeAdv
Imports System.Drawing.Printing
Imports System.Data.SqlClient


Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection is closed only when it is Open, so a connection in any other state is
        ' left as it is.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
        ' The screen's dialogs go with it: left to the finalizer, a message box that a dialog showed
        ' lays that dialog out off the UI thread, which ends the program in Mono's GDI+.
        For Each d As Form In New Form() {myform1, ticheng, Replacementshop, myForm, myFormReturnChoice, myZhiFu, myselectserver, myCSZhiFu, xuanzehuiyan1, RecordsCheck, tuihuozhifu, tuihuanzhifu, jizhanhuiyuan, myyuangong, xiugaimi1}
            d.Dispose()
        Next
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The connection is opened only when it is Closed, because Open on a connection that is
        ' already open throws.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        ' This must run before the code below, which reads PAY_TYPE, CAN_MODIFI_BONUS,
        ' CAN_MODIFI_DISCOUNT and PRINT_REPORT_NUM from this row.
        SysInfo = loadSysInfo()

        '系统分段

        jieduanxuanxian()

        '加载导购员
        CALNELIA.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID)

        CALNELIA.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID1)
        CALNELIA.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID2)
        CALNELIA.Load_Shopping_GUIDE(ComboBoxEx2)
        '加载导购员



        If SysInfo("PAY_TYPE") = 1 Then
            ' PAY_TYPE values 1, 2 and 3 select TabItem1, TabItem2 and TabItem3. Any other value
            ' keeps the designer's selected tab.
            TabControl1.SelectedTab = TabItem1
        End If

        If SysInfo("PAY_TYPE") = 2 Then
            TabControl1.SelectedTab = TabItem2
        End If

        If SysInfo("PAY_TYPE") = 3 Then
            TabControl1.SelectedTab = TabItem3
        End If

        '会员卡消费 能否修改积分  SysInfo("CAN_MODIFI_BONUS")
        If SysInfo("CAN_MODIFI_BONUS").ToString = "Y" Then
            ' Only the exact text "Y" unlocks the three bonus boxes. Any other value locks them.
            GET_BONUS.ReadOnly = False
            GET_BONUS1.ReadOnly = False
            TextBoxX3.ReadOnly = False
        Else
            GET_BONUS.ReadOnly = True
            GET_BONUS1.ReadOnly = True
            TextBoxX3.ReadOnly = True
        End If

        '能否修改折扣 
        '会员卡消费
        '零售消费
        '单次消费
        If SysInfo("CAN_MODIFI_DISCOUNT").ToString = "Y" Then
            ZheKou.ReadOnly = False
            ZheKou1.ReadOnly = False
            TextBoxX17.ReadOnly = False
        Else
            ZheKou.ReadOnly = True
            ZheKou1.ReadOnly = True
            TextBoxX17.ReadOnly = True
        End If

        '能否修改单价
        '会员卡消费
        '零售消费
        If SysInfo("CAN_MODIFI_DISCOUNT").ToString = "Y" Then
            ' The unit price boxes are governed by CAN_MODIFI_DISCOUNT, the same setting as the
            ' discount boxes, so price and discount are locked or unlocked together.
            DEAR_PRICE.ReadOnly = False
            TextBoxX16.ReadOnly = False
        Else
            DEAR_PRICE.ReadOnly = True
            TextBoxX16.ReadOnly = True
        End If



        '服务员工提成
        If Sz.Rows.Count > 0 Then
            ' When Sz has no rows, the columns and ButtonX14 keep their designer state. When
            ' Service_employees is not "Y" and Service_commission is not "Y", ButtonX14 also keeps
            ' its current state.
            If Sz.Rows(0)("Service_employees").ToString = "Y" Then
                '设置显示列
                DataGridViewX1.Columns(9).Visible = True
                DataGridViewX1.Columns(10).Visible = True
                ButtonX14.Enabled = False
            Else
                DataGridViewX1.Columns(9).Visible = False
                DataGridViewX1.Columns(10).Visible = False
                '设置员工按钮
                If Sz.Rows(0)("Service_commission").ToString = "Y" Then
                    ButtonX14.Enabled = True
                End If
            End If
        End If
        '员工提成 商品 

        If Sz.Rows.Count > 0 Then

            ' When the commission columns 7 and 8 are shown, columns 1 and 2 narrow from 160 to
            ' 100 and column 5 from 65 to 52 to make room.
            If Sz.Rows(0)("Multi_commission").ToString = "Y" Then
                '设置显示列
                DataGridViewX2.Columns(7).Visible = True
                DataGridViewX2.Columns(8).Visible = True
                '改宽度以适应
                DataGridViewX2.Columns(1).Width = 100
                DataGridViewX2.Columns(2).Width = 100
                DataGridViewX2.Columns(5).Width = 52
            Else
                DataGridViewX2.Columns(7).Visible = False
                DataGridViewX2.Columns(8).Visible = False
                DataGridViewX2.Columns(1).Width = 160
                DataGridViewX2.Columns(2).Width = 160
                DataGridViewX2.Columns(5).Width = 65
            End If
        End If

        Dim ATcibe As New PrinterSettings
        ATcibe.Collate = True


        ' Copies is a Short, so the settings value is converted at run time. A non-numeric value
        ' throws here.
        ATcibe.Copies = SysInfo("PRINT_REPORT_NUM")
        PrintDocument1.PrinterSettings = ATcibe

    End Sub
    Function loadSysInfo() As DataRow
        Dim Sys_Info As New CallaFen.CallaFen(CALNELIA.OleConn, "Sys_Info")
        ' Only the first row of the result is used. An empty result throws at Rows(0), which stops
        ' the load handler.
        loadSysInfo = Sys_Info.Find("", "", "").Rows(0)
        Sys_Info = Nothing
    End Function
End Class
