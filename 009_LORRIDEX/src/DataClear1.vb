' Gives an administrator a screen for wiping or resetting database tables over the shared
' connection MK.OleConn. Each button picks one or two table names and sends them to ClearData or
' ClearReg, or runs its own reset. Every path first requires a non-empty AdminPassWord entry,
' checks it with isAdminPWS against SYS_ADMIN, and then asks for Yes/No confirmation before it
' touches any data. Load fades the form in and opens the connection, and Disposed closes it, so
' the buttons depend on Load having run. PictureBox1 works as a drag handle that moves the whole
' form.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Public Class DataClear1

    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' True only between a MouseDown and a MouseUp on PictureBox1, and MouseMove relocates the form
    ''' only while it is set.
    ''' </summary>
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' The cursor position inside PictureBox1 at MouseDown, subtracted again in MouseMove so the
    ''' grabbed spot stays under the cursor.
    ''' </summary>
    Private oPointClicked As Point
    ''' <summary>
    ''' AnimateWindow flags combined with Or: Load passes ACTIVATE Or BLEND to fade in, and closing
    ''' passes BLEND Or HIDE to fade out.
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

    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Public Sub New()
        InitializeComponent()
        ' This handler has no Handles clause, so without this AddHandler dragging would never
        ' start.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    ''' <summary>
    ''' Closes the shared connection only if it is still open, so closing an already closed
    ''' connection is never attempted.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()

        ' Opens the connection only when it is Closed; every later CallaFen call on this form
        ' relies on it.
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If

    End Sub


    ''' <summary>
    ''' Returns True when SYS_ADMIN has at least one row with ADMIN_ID 'admin' and the given
    ''' password; a query with no rows leaves the result False.
    ''' </summary>
    Public Function isAdminPWS(ByVal AdminPWS As String) As Boolean
        Dim RS As DataTable
        Dim Db As CallaFen.CallaFen
        isAdminPWS = False

        Db = New CallaFen.CallaFen(MK.OleConn, "SYS_ADMIN")
        ' Single quotes in the typed password are doubled before it is concatenated into the
        ' filter, so O'x becomes O''x inside the literal.
        RS = Db.Find("ADMIN_PASSWORD", "ADMIN_ID='" & "admin" & "' and ADMIN_PASSWORD='" & AdminPWS.Replace("'", "''") & "'", "")
        If RS.Rows.Count > 0 Then
            isAdminPWS = True
        End If
    End Function
    '清除数据
    Public Sub ClearData(ByVal TableName As String)
        ' The checks run in a fixed order: an empty password stops with a prompt, a wrong password
        ' stops with a refusal, and only a Yes answer reaches the deletion.
        Dim Db As CallaFen.CallaFen
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If
        If isAdminPWS(AdminPassWord.Text) Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + vbYesNo, "数据清除") = vbYes Then
                ' The table is processed twice: CallaFen.Delete is called with an empty condition,
                ' then the same name goes to MK.DeleteSQL with two empty strings.
                Db = New CallaFen.CallaFen(MK.OleConn, TableName)
                Db.Delete("")
                Call MK.DeleteSQL(TableName, "", "")
                MsgBox("    数据清除成功!    ", vbInformation, "数据清除")
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same checks as the one-table overload, but a single password check and confirmation cover
    ''' both tables.
    ''' </summary>
    Public Sub ClearData(ByVal TableName1 As String, ByVal TableName2 As String)
        Dim Db As CallaFen.CallaFen
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If
        If isAdminPWS(AdminPassWord.Text) Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + vbYesNo, "数据清除") = vbYes Then
                Db = New CallaFen.CallaFen(MK.OleConn, TableName1)
                Db.Delete("")
                Call MK.DeleteSQL(TableName1, "", "")
                ' The tables are handled in argument order; if the first one throws, the second is
                ' never reached and the success message is not shown.
                Db = New CallaFen.CallaFen(MK.OleConn, TableName2)
                Db.Delete("")
                Call MK.DeleteSQL(TableName2, "", "")


                MsgBox("    数据清除成功!    ", vbInformation, "数据清除")
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Rows are kept: ValDate, UserType and MAC are overwritten with empty strings through Update
    ''' with an empty condition, instead of deleting anything.
    ''' </summary>
    Public Sub ClearReg(ByVal TableName1 As String)
        Dim Db As CallaFen.CallaFen
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If
        If isAdminPWS(AdminPassWord.Text) Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + vbYesNo, "记录清除") = vbYes Then
                Db = New CallaFen.CallaFen(MK.OleConn, TableName1)
                Dim u As New Hashtable
                u.Add("ValDate", "") '注册有效日期
                u.Add("UserType", "") '注册产品等级
                u.Add("MAC", "") '注册的计算机序列号
                Db.Update(u, "")
                MsgBox("    注册记录数据清除成功!    ", vbInformation, "记录清除")
                u = Nothing
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ClearData("SMS_SEND_HISTORY")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ClearData("BONUS_EXCHANGE_HISTORY")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ClearData("CHARGE_HISTORY")
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ClearData("DEAL_DETAIL", "DEAL_HISTORY")
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ClearData("PRODUCT_INFO")
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ClearData("EVENT_ALERT")
    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        ' Resets instead of deleting: the MEMBER rows stay, and only the BONUS column is set,
        ' through the same password and confirmation checks.
        Dim Db As CallaFen.CallaFen
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If
        If isAdminPWS(AdminPassWord.Text) Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + vbYesNo, "数据清除") = vbYes Then
                Db = New CallaFen.CallaFen(MK.OleConn, "MEMBER")
                Dim u As New Hashtable
                ' A numeric 0, not an empty string, is written to BONUS.
                u.Add("BONUS", 0)
                Db.Update(u, "")
                MsgBox("    数据清除成功!    ", vbInformation, "数据清除")
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
            Exit Sub
        End If
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        ClearData("MEMBER")
    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        ClearReg("SYS_INFO")
    End Sub

    ''' <summary>
    ''' Both pictures close the form, fading it out over 100 ms before Close raises Disposed, which
    ''' closes the connection.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPoint As Point = PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the click point plus caption and border height. For example, a click at
            ' (10,5) with CaptionHeight 23 and BorderSize.Height 1 shifts the point by (-10,-29).
            oPoint.Offset(oPointClicked.X * -1, ((oPointClicked.Y + SystemInformation.CaptionHeight) + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPoint
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 appears while the mouse moves over it or over PictureBox4, and it hides again
    ''' when the mouse leaves PictureBox5.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub


End Class
