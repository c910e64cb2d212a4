' Searches member records by the filled-in fields and shows the matches in a grid, which can be
' exported to a file. On load the form opens its shared OleDb connection and fills the grade list.
' LoadVwList turns the non-empty text boxes and the ticked range boxes into one WHERE text. It
' passes that text to mydb.Find against View_Member and copies each returned row into grid columns
' 0 to 22. The window fades in on load and fades out on close, and the connection is closed when
' the form is disposed if it is still open.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Partial Public Class MemberStat1
#Region "Dll"
    <DllImport("user32", EntryPoint:="AnimateWindow", CharSet:=CharSet.Auto, SetLastError:=True)> _
   Public Shared Function AnimateWindow(ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Win32 AnimateWindow flag bits, combined with Or; this form uses only AW_BLEND with
    ''' AW_ACTIVATE to show and AW_BLEND with AW_HIDE to hide.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = 1
    Private Const AW_HOR_NEGATIVE As Integer = 2
    Private Const AW_VER_POSITIVE As Integer = 4
    Private Const AW_VER_NEGATIVE As Integer = 8
    Private Const AW_CENTER As Integer = 16
    Private Const AW_HIDE As Integer = 65536
    Private Const AW_ACTIVATE As Integer = 131072
    Private Const AW_SLIDE As Integer = 262144
    Private Const AW_BLEND As Integer = 524288
#End Region

#Region "定义变量"
    ''' <summary>
    ''' The database file must sit in the same folder as the executable, since the path is built
    ''' from the startup folder.
    ''' </summary>
    Private ku As String = Application.StartupPath & "\MkData.mdb"
    ''' <summary>
    ''' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so the program must run
    ''' as 32-bit to open this file.
    ''' </summary>
    Private Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
    ''' <summary>
    ''' One connection serves the whole form: Load opens it, mydb uses it for every query and the
    ''' Disposed handler closes it.
    ''' </summary>
    Private OleConn As New OleDbConnection(Connstr)
    Private mydb As New TableDatabase(OleConn, "View_Member")

#End Region

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached by hand here, so adding a Handles clause for the same handler
        ' would make it run twice per click.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

#Region "窗体事件"
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Disposed
        ' The check means a form that was never loaded, or whose connection is already closed, is
        ' disposed without error.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

  
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window fades in over 200 ms.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        ' Opening a connection that is already open raises an error, so Open runs only from the
        ' Closed state.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        Call MkUtilities.Load_MEMBER_GRADE(MEMBER_GRADE_ID)
        ' The blank first entry lets the user clear the grade filter; empty text makes LoadVwList
        ' add no grade condition.
        MEMBER_GRADE_ID.Items.Insert(0, "")
        MEMBER_GRADE_ID.Text = ""
    End Sub
#End Region
#Region "函数"
    ''' <summary>
    ''' Each non-empty text box adds an exact-match condition, with single quotes doubled so that
    ''' O'Neil becomes 'O''Neil'. The first condition has no leading " and " and later ones do. For
    ''' example, member number A1 and mobile 139 give "MEMBER_NO='A1' and MOBILE_NO='139'". With no
    ''' field filled and no box ticked, an empty filter goes to Find.
    ''' </summary>
    Public Sub LoadVwList()

        Dim dt As New DataTable
        Dim mySql As String = ""
        If MEMBER_NO.Text <> "" Then
            If mySql <> "" Then
                mySql = mySql & " and  MEMBER_NO='" & Me.MEMBER_NO.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   MEMBER_NO='" & Me.MEMBER_NO.Text.Replace("'", "''") & "'  "
            End If
        End If
        If MEMBER_NAME.Text <> "" Then
            ' Trim is needed because each fragment ends in padding spaces; the test only asks
            ' whether an earlier condition was added.
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  MEMBER_NAME='" & Me.MEMBER_NAME.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   MEMBER_NAME='" & Me.MEMBER_NAME.Text.Replace("'", "''") & "'  "
            End If
        End If
        If MEMBER_GRADE_ID.Text <> "" Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  GRADE_Name='" & Me.MEMBER_GRADE_ID.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   GRADE_Name='" & Me.MEMBER_GRADE_ID.Text.Replace("'", "''") & "'  "
            End If
        End If
        If MOBILE_NO.Text <> "" Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  MOBILE_NO='" & Me.MOBILE_NO.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   MOBILE_NO='" & Me.MOBILE_NO.Text.Replace("'", "''") & "'  "
            End If
        End If

        If IDENTITY_NO.Text <> "" Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  IDENTITY_NO='" & Me.IDENTITY_NO.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   IDENTITY_NO='" & Me.IDENTITY_NO.Text.Replace("'", "''") & "'  "
            End If
        End If

        If ADDRESS.Text <> "" Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  ADDRESS='" & Me.ADDRESS.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   ADDRESS='" & Me.ADDRESS.Text.Replace("'", "''") & "'  "
            End If
        End If

        If COMPANY.Text <> "" Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  COMPANY='" & Me.COMPANY.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   COMPANY='" & Me.COMPANY.Text.Replace("'", "''") & "'  "
            End If
        End If

        If COMMENT.Text <> "" Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  COMMENT='" & Me.COMMENT.Text.Replace("'", "''") & "'  "
            Else
                mySql = mySql & "   COMMENT='" & Me.COMMENT.Text.Replace("'", "''") & "'  "
            End If
        End If
        ' The bounds are concatenated unquoted and both are inclusive. Input1 100 and Input2 500
        ' give "BONUS>=100 and BONUS<=500", and a lower bound above the upper bound matches no
        ' row.
        If CheckBox3.Checked Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  BONUS>=" & Me.Input1.Value & " and  BONUS<=" & Me.Input2.Value & ""
            Else
                mySql = mySql & " BONUS>=" & Me.Input1.Value & " and BONUS<=" & Me.Input2.Value & "  "
            End If
        End If

        If CheckBox2.Checked Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and  BALANCE>=" & Me.BALANCE_NUM.Value & " and BALANCE<=" & Me.EndBALANCE_NUM.Value & " "
            Else
                mySql = mySql & "  BALANCE>=" & Me.BALANCE_NUM.Value & " and BALANCE<=" & Me.EndBALANCE_NUM.Value & "  "
            End If
        End If
        ' The pair of comparisons keeps only members whose Owe_Money is not zero. The parentheses
        ' stop the "or" from binding with conditions added before it.
        If CheckBox1.Checked Then
            If Trim(mySql) <> "" Then
                mySql = mySql & " and ( Owe_Money< " & 0 & " or Owe_Money> " & 0 & " )"
            Else
                mySql = mySql & "  ( Owe_Money< " & 0 & " or Owe_Money> " & 0 & " )"
            End If
        End If
        ' Only the middle argument carries the filter text built above.
        dt = mydb.Find("", mySql, "")
        ' Clearing first means the row just added by Rows.Add is at index i, the same index as the
        ' source row in dt.
        DataGridViewX1.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            With DataGridViewX1
                .Rows.Add()
                With .Rows(i)
                    ' The cell order must follow the grid's column order. Item raises an error if
                    ' View_Member lacks any named column.
                    .Cells(0).Value = dt.Rows(i).Item("MEMBER_NO").ToString
                    .Cells(1).Value = dt.Rows(i).Item("GRADE_Name").ToString
                    .Cells(2).Value = dt.Rows(i).Item("MEMBER_NAME").ToString
                    .Cells(3).Value = dt.Rows(i).Item("BALANCE").ToString
                    .Cells(4).Value = dt.Rows(i).Item("Owe_Money").ToString
                    .Cells(5).Value = dt.Rows(i).Item("LEAVING_DEAL_TIMES").ToString
                    .Cells(6).Value = dt.Rows(i).Item("BONUS").ToString
                    .Cells(7).Value = dt.Rows(i).Item("SEXName").ToString
                    .Cells(8).Value = dt.Rows(i).Item("TEL").ToString
                    .Cells(9).Value = dt.Rows(i).Item("MOBILE_NO").ToString
                    .Cells(10).Value = dt.Rows(i).Item("EMAIL").ToString
                    .Cells(11).Value = dt.Rows(i).Item("IDENTITY_NO").ToString
                    .Cells(12).Value = dt.Rows(i).Item("QQ").ToString
                    ' A null BIRTHDAY_YEAR shows an empty cell; otherwise it must hold a date, as CDate
                    ' raises an error on text that is not a date.
                    .Cells(13).Value = If(IsDBNull(dt.Rows(i).Item("BIRTHDAY_YEAR")), "", CDate(dt.Rows(i).Item("BIRTHDAY_YEAR")).ToShortDateString)
                    .Cells(14).Value = dt.Rows(i).Item("ADDRESS").ToString
                    .Cells(15).Value = dt.Rows(i).Item("COMPANY").ToString
                    .Cells(16).Value = dt.Rows(i).Item("CUSTOM_C1").ToString
                    .Cells(17).Value = dt.Rows(i).Item("CUSTOM_C2").ToString
                    .Cells(18).Value = dt.Rows(i).Item("CUSTOM_C3").ToString
                    .Cells(19).Value = dt.Rows(i).Item("CUSTOM_C4").ToString
                    .Cells(20).Value = dt.Rows(i).Item("COMMENT").ToString
                    .Cells(21).Value = dt.Rows(i).Item("REG_DATE").ToString
                    .Cells(22).Value = dt.Rows(i).Item("VALIDITY_DATE").ToString
                End With
            End With
        Next
        ' The message reports how many rows the grid holds after the refill.
        RecordNum.Text = "本次搜索到会员记录：" & DataGridViewX1.Rows.Count & "条。"
        dt = Nothing
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Call LoadVwList()
    End Sub

  
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim fileName As String = ""
        ' The year, month and day are written without zero padding, so month 5 appears as 5月.
        Me.SaveFileDialog1.FileName = "会员统计_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
        ' Export runs only when the dialog returns OK; cancelling leaves no file.
        If Me.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            fileName = SaveFileDialog1.FileName
            Call MkUtilities.DataToExecl(DataGridViewX1, fileName)
        End If
    End Sub

    ''' <summary>
    ''' The balance range inputs are visible only while the box is ticked. Indeterminate leaves them
    ''' as they are, yet Checked is still True in that state, so LoadVwList would still filter by
    ''' balance.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Select Case CheckBox2.CheckState
            Case CheckState.Checked
                Label15.Visible = True
                BALANCE_NUM.Visible = True
                Label16.Visible = True
                EndBALANCE_NUM.Visible = True


            Case CheckState.Unchecked
                Label15.Visible = False
                BALANCE_NUM.Visible = False
                Label16.Visible = False
                EndBALANCE_NUM.Visible = False

            Case CheckState.Indeterminate
        End Select
    End Sub


    ''' <summary>
    ''' This handler does the same for the bonus range inputs read by LoadVwList.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Select Case CheckBox3.CheckState
            Case CheckState.Checked
                Label17.Visible = True
                Input1.Visible = True
                Label13.Visible = True
                Input2.Visible = True
            Case CheckState.Unchecked
                Label17.Visible = False
                Input1.Visible = False
                Label13.Visible = False
                Input2.Visible = False
            Case CheckState.Indeterminate
        End Select
    End Sub

#End Region


#Region "窗体拖动"
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' The MouseMove handler moves the window only while bFormDragging is True, and MouseUp clears
    ''' it. oPointClicked holds the client point where the drag began.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As Drawing.Point
#End Region

#Region "窗体关闭事件"
    ''' <summary>
    ''' Both close images fade the window out over 100 ms before closing it.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click

        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE) '淡出
        Me.Close()
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' The new location is the pointer's screen position, less the click offset, less the
            ' caption and border heights. For example, pointer (500,300), click (20,10), caption
            ' 23 and border 1 give (480,266).
            oPointMoveTo.Offset(oPointClicked.X * (-1), (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * (-1))
            Me.Location = oPointMoveTo
        End If
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Pointing at either close image shows PictureBox5, and leaving PictureBox5 hides it
        ' again, which gives a hover effect.
        PictureBox5.Visible = True
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
#End Region
    
End Class
