' Loads and saves three groups of attendance settings, each in its own table: the base period
' settings in check_baseSet, the late, early and absence rules in check_calc, and the deduction
' amounts in check_calcMonery. On load, GetCheckBaseSet copies the first row of each table into
' the combo boxes. Each save button checks that its own boxes are filled and counts the rows in
' its table. It then runs an UPDATE with no WHERE clause when rows exist, or an INSERT when the
' table is empty. So saving from this form inserts only into an empty table, and later saves
' overwrite every row in place.
Imports System.Data
Imports System.Data.OleDb

Public Class frmCheck
    '保存基本设置
    Private Sub btn_baseOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_baseOk.Click
        Dim sql As String
        Dim dt As DataTable
        Dim myResult As Integer
        ' myPara(2) declares three slots, indices 0 to 2, one for each ? marker in either
        ' statement below.
        Dim myPara(2) As Object
        '验证
        If String.IsNullOrEmpty(Me.cbo_baseBeginWeekday.Text.Trim) Then
            MessageBox.Show("请选择每周从周几开始考勤！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_baseBeginDay.Text.Trim) Then
            MessageBox.Show("请选择每月从几号开始考勤！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_baseCountTime.Text.Trim) Then
            MessageBox.Show("请选择考勤记录间隔时间！")
            Return
        End If
        sql = "select count(*) from check_baseSet"
        dt = AccessHandle.GetDataTable(sql)
        ' If the count query returns no table, the method ends with no message at all.
        If dt IsNot Nothing Then
            ' The count is the single cell of the result: 0 chooses the INSERT branch, and 1 or
            ' more chooses the UPDATE.
            myResult = Convert.ToInt32(dt.Rows(0).Item(0))
            If myResult > 0 Then
                ' With no WHERE clause, every row of check_baseSet receives the same three values.
                sql = "update check_baseSet set baseBeginWeekDay=?,baseBeginDay=?,baseCountTime=?"
                ' Values go in the order the ? markers appear, because OleDb binds them by
                ' position, not by name.
                myPara(0) = Me.cbo_baseBeginWeekday.Text.Trim
                myPara(1) = Me.cbo_baseBeginDay.Text.Trim
                myPara(2) = Me.cbo_baseCountTime.Text.Trim
                If AccessHandle.ExeTSql(sql, myPara) = True Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                sql = "insert into check_baseSet([baseBeginWeekDay],[baseBeginDay],[baseCountTime]) values(?,?,?)"
                myPara(0) = Me.cbo_baseBeginWeekday.Text.Trim
                myPara(1) = Me.cbo_baseBeginDay.Text.Trim
                myPara(2) = Me.cbo_baseCountTime.Text.Trim
                If AccessHandle.ExeTSql(sql, myPara) = True Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub

    Private Sub btn_baseCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btn_calcCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1_calcCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Follows the same count-then-update-or-insert pattern as the base save, over seven rule
    ''' fields in check_calc.
    ''' </summary>
    Private Sub btn_calcOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1_calcOk.Click
        Dim sql As String
        Dim dt As DataTable
        Dim myResult As Integer
        ' Seven slots, indices 0 to 6, matching the seven ? markers.
        Dim myPara(6) As Object
        '验证
        If String.IsNullOrEmpty(Me.cbo_belateTime.Text.Trim) Then
            MessageBox.Show("请选择上班后多少分钟记为迟到！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_noWorkLog.Text.Trim) Then
            MessageBox.Show("请选择上班无签到时记为什么！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_earlyTime.Text.Trim) Then
            MessageBox.Show("请选择下班前提前多少分钟记为早退！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_noOffdutyLog.Text.Trim) Then
            MessageBox.Show("请选择下班无签退时记为什么！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_belateByNelectWorkTime.Text.Trim) Then
            MessageBox.Show("请选择一次迟到多少时间记为旷工！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_earlyByNeglectWorkTime.Text.Trim) Then
            MessageBox.Show("请选择一次早退大于多少时间记为旷工！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_offdutyByPushWorkTime.Text.Trim) Then
            MessageBox.Show("请选择下班后多少分钟签退记为加班！")
            Return
        End If
        sql = "select count(*) from check_calc"
        dt = AccessHandle.GetDataTable(sql)
        If dt IsNot Nothing Then
            myResult = Convert.ToInt32(dt.Rows(0).Item(0))
            ' The array is filled once before the branch because both statements list the columns
            ' in the same order. This order, not the validation order above, must match the
            ' markers; noWorkLog is checked second but bound third.
            myPara(0) = Me.cbo_belateTime.Text.Trim
            myPara(1) = Me.cbo_earlyTime.Text.Trim
            myPara(2) = Me.cbo_noWorkLog.Text.Trim
            myPara(3) = Me.cbo_noOffdutyLog.Text.Trim
            myPara(4) = Me.cbo_belateByNelectWorkTime.Text.Trim
            myPara(5) = Me.cbo_earlyByNeglectWorkTime.Text.Trim
            myPara(6) = Me.cbo_offdutyByPushWorkTime.Text.Trim
            If myResult > 0 Then
                ' With no WHERE clause, all rows of check_calc are overwritten.
                sql = "update check_calc set belateTime=?,earlyTime=?,noWorkLog=?,noOffdutyLog=?,belateByNeglectWorkTime=?,earlyByNeglectWorkTime=?,offdutyByPushWorkTime=?"
                If AccessHandle.ExeTSql(sql, myPara) = True Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                sql = "insert into check_calc([belateTime],[earlyTime],[noWorkLog],[noOffdutyLog],[belateByNeglectWorkTime],[earlyByNeglectWorkTime],[offdutyByPushWorkTime]) values(?,?,?,?,?,?,?)"
                If AccessHandle.ExeTSql(sql, myPara) = True Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs all three SELECTs first, then copies row 0 of each result that is not Nothing into the
    ''' matching boxes. Only the first row is read, which is the row the save buttons update or
    ''' insert.
    ''' </summary>
    Private Sub GetCheckBaseSet()
        Dim sql As String
        Dim sql1 As String
        Dim sql2 As String
        Dim dt As DataTable
        Dim dt1 As DataTable
        Dim dt2 As DataTable
        sql = "select * from check_baseSet"
        dt = AccessHandle.GetDataTable(sql)
        sql1 = "select * from check_calc"
        dt1 = AccessHandle.GetDataTable(sql1)
        sql2 = "select * from check_calcMonery"
        dt2 = AccessHandle.GetDataTable(sql2)
        If dt IsNot Nothing Then
            Me.cbo_baseBeginWeekday.Text = dt.Rows(0).Item("baseBeginWeekDay").ToString
            Me.cbo_baseBeginDay.Text = dt.Rows(0).Item("baseBeginDay").ToString
            Me.cbo_baseCountTime.Text = dt.Rows(0).Item("baseCountTime").ToString
        End If
        If dt1 IsNot Nothing Then
            Me.cbo_belateTime.Text = dt1.Rows(0).Item("belateTime").ToString
            Me.cbo_earlyTime.Text = dt1.Rows(0).Item("earlyTime").ToString
            Me.cbo_noWorkLog.Text = dt1.Rows(0).Item("noWorkLog").ToString
            Me.cbo_noOffdutyLog.Text = dt1.Rows(0).Item("noOffdutyLog").ToString
            Me.cbo_belateByNelectWorkTime.Text = dt1.Rows(0).Item("belateByNeglectWorkTime").ToString
            Me.cbo_earlyByNeglectWorkTime.Text = dt1.Rows(0).Item("earlyByNeglectWorkTime").ToString
            Me.cbo_offdutyByPushWorkTime.Text = dt1.Rows(0).Item("offdutyByPushWorkTime").ToString
        End If
        If dt2 IsNot Nothing Then
            Me.cbo_belateMonery.Text = dt2.Rows(0).Item("belateMonery").ToString()
            Me.cbo_earlyMonery.Text = dt2.Rows(0).Item("earlyMonery").ToString()
            Me.cbo_noWorkMonery.Text = dt2.Rows(0).Item("noWorkMonery").ToString()
        End If
    End Sub

    ''' <summary>
    ''' Filling every group at load means the save buttons start from the stored values, so an
    ''' unchanged box saves its current value back.
    ''' </summary>
    Private Sub frmCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetCheckBaseSet()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2_Cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_Sure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2_Sure.Click
        Dim sql As String
        '是否有值
        sql = "select count(*) from check_calcMonery"
        Dim myResult As Integer
        '验证
        If String.IsNullOrEmpty(Me.cbo_belateMonery.Text.Trim) Then
            MessageBox.Show("请设置迟到金额！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_earlyMonery.Text.Trim) Then
            MessageBox.Show("请设置早退金额！")
            Return
        End If
        If String.IsNullOrEmpty(Me.cbo_noWorkMonery.Text.Trim) Then
            MessageBox.Show("请设置旷工金额！")
            Return
        End If
        Dim myAmount As Double
        ' TryParse only confirms that each box parses as a Double; myAmount is overwritten by each
        ' call and never read. OrElse stops at the first failure, so "abc" in the late box skips
        ' the other two checks.
        If Not Double.TryParse(Me.cbo_belateMonery.Text.Trim, myAmount) OrElse Not Double.TryParse(Me.cbo_earlyMonery.Text.Trim, myAmount) OrElse Not Double.TryParse(Me.cbo_noWorkMonery.Text.Trim, myAmount) Then
            MessageBox.Show("请输入有效的金额！")
            Return
        End If

        ' GetObject is passed Nothing as its parameter argument, and its result is converted
        ' straight to the row count.
        myResult = Convert.ToInt32(AccessHandle.GetObject(sql, Nothing))
        If myResult <> 0 Then
            ' The amounts are converted to Double again and concatenated into the SQL text, so
            ' ExeTSql receives Nothing instead of a parameter array. For example, 20 in the late
            ' box gives "belateMonery=20".
            sql = "update check_calcMonery set belateMonery=" & Convert.ToDouble(Me.cbo_belateMonery.Text.Trim) & ",earlyMonery=" & Convert.ToDouble(Me.cbo_earlyMonery.Text.Trim) & ",noWorkMonery=" & Convert.ToDouble(Me.cbo_noWorkMonery.Text.Trim)
            If AccessHandle.ExeTSql(sql, Nothing) = True Then
                MessageBox.Show("修改信息成功！")
            Else
                MessageBox.Show("修改信息失败！")
            End If
        Else
            ' Builds the INSERT the same way, joining the three numbers with commas inside values(
            ' ).
            sql = "insert into check_calcMonery([belateMonery],[earlyMonery],[noWorkMonery]) values(" & Convert.ToDouble(Me.cbo_belateMonery.Text.Trim) & "," & Convert.ToDouble(Me.cbo_earlyMonery.Text.Trim) & "," & Convert.ToDouble(Me.cbo_noWorkMonery.Text.Trim) & ")"
            If AccessHandle.ExeTSql(sql, Nothing) = True Then
                MessageBox.Show("保存信息成功！")
            Else
                MessageBox.Show("保存信息失败！")
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler, not btn_baseCancel_Click above (which has no Handles clause), is the one wired
    ''' to btn_baseCancel.
    ''' </summary>
    Private Sub btn_baseCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_baseCancel.Click
        Me.Close()
    End Sub
End Class
