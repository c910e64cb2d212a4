' Imports members from the first worksheet of an Excel workbook into the MEMBER table. Button1
' runs MemberExecltoData on FileName, shows the returned counts, and then becomes a close button.
' Each data row is read into a Hashtable keyed by the OutValues names. Sex and identity type are
' turned into indexes, and the grade name is resolved to a MEMBER_GRADE ID, with a new grade
' created when none matches. A row fails when its member number already exists or its birth year
' or validity date cell is empty.
Imports System.Data.OleDb
Imports CallaFen.CallaFen

Public Class ImportsMember
    ''' <summary>
    ''' Path of the workbook to import. Nothing in this class assigns it, so it stays empty unless
    ''' it is set from outside.
    ''' </summary>
    Public FileName As String = ""
    Dim msg As String = ""
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The button text doubles as state: once an import has finished it shows the close label,
        ' so the next click only closes the form.
        If Button1.Text = "关闭窗口" Then
            Me.Close()
            Exit Sub
        End If
        If Button1.Enabled = False Then
            Button1.Enabled = True
            Exit Sub
        Else
            Button1.Enabled = False
            ' An empty FileName ends the click before Excel is started.
            If FileName = "" Then
                Exit Sub
            End If
            Button1.Text = "正在导入数据"
            msg = MemberExecltoData(FileName)
            MsgBox(msg, MsgBoxStyle.Information, "数据导入完成")
            Button1.Text = "关闭窗口"
            Button1.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Returns 0 for the male text, 1 for the female text and 2 for anything else, including an
    ''' empty cell.
    ''' </summary>
    Public Function getSexIndex(ByVal Sex As String)
        getSexIndex = 2
        If Sex = "男" Then
            getSexIndex = 0
        End If
        If Sex = "女" Then
            getSexIndex = 1
        End If
    End Function
    ''' <summary>
    ''' The seven listed type names map to 0 through 6 in the order checked; unmatched text also
    ''' yields 0, the same as the first name.
    ''' </summary>
    Public Function getIdentityTypeIndex(ByVal IdentityType As String) As Integer
        getIdentityTypeIndex = 0
        If IdentityType = "身份证" Then
            getIdentityTypeIndex = 0
        End If
        If IdentityType = "工作证" Then
            getIdentityTypeIndex = 1
        End If
        If IdentityType = "户口本" Then
            getIdentityTypeIndex = 2
        End If
        If IdentityType = "驾驶证" Then
            getIdentityTypeIndex = 3
        End If
        If IdentityType = "军官证" Then
            getIdentityTypeIndex = 4
        End If
        If IdentityType = "护照" Then
            getIdentityTypeIndex = 5
        End If
        If IdentityType = "其他" Then
            getIdentityTypeIndex = 6
        End If
    End Function
    Public Function MemberExecltoData(ByVal ExeclFile As String) As String
        MemberExecltoData = ""
        ' 创建Application对象
        Dim excelApp As New Microsoft.Office.Interop.Excel.ApplicationClass
        '得到Workbooks集合
        Dim excelBooks As Microsoft.Office.Interop.Excel.Workbooks = excelApp.Workbooks
        ' 打开指定的文件，得到Workbook对象
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook = excelBooks.Open(ExeclFile)
        ' 不显示Excel窗口
        excelApp.Visible = False
        '要操作的sheet
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = excelBook.Worksheets.Item(1)
        Dim j As Long = 0
        Dim conn = New CallaFen.CallaFen(CALNELIA.OleConn, "MEMBER")
        Dim conn1 = New CallaFen.CallaFen(CALNELIA.OleConn, "MEMBER_GRADE")
        ' Column j fills key OutValues(j - 1), so column 3 becomes MEMBER_NAME; with 16 used
        ' columns, columns 1 to 15 are read and fill all 15 names.
        Dim OutValues() As String = New String() {"MEMBER_NO", "MEMBER_GRADE_ID", "MEMBER_NAME", "SEX", "TEL", _
        "MOBILE_NO", "EMAIL", "IDENTITY_TYPE", "IDENTITY_NO", "QQ", "BIRTHDAY_YEAR", "ADDRESS", "COMPANY", "VALIDITY_DATE", "COMMENT"}
        Dim isok As Boolean = True
        Dim FindID As String = ""
        Dim GradeName As String = ""
        Dim Grade As String
        Dim sucess As Long = 0
        Dim failure As Long = 0
        Dim Mem_id As Integer
        Dim a As System.Collections.Hashtable
        Dim g As System.Collections.Hashtable
        ' Row 1 is a header and data row i is read from sheet row i + 1, so 11 used rows give 10
        ' data rows. The bar advances once per row, whether it succeeds or fails.
        ProgressBar1.Maximum = sheet.UsedRange.Rows.Count - 1
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        Try
            For i As Integer = 1 To sheet.UsedRange.Rows.Count - 1
                a = New System.Collections.Hashtable
                g = New System.Collections.Hashtable
                Grade = "0"
                For j = 1 To sheet.UsedRange.Columns.Count - 1
                    Dim cellValue As Object
                    If sheet.Cells(i + 1, j) Is Nothing Then
                        cellValue = ""
                    Else
                        cellValue = sheet.Cells(i + 1, j).Value   '把该单元格的值赋给cellValue
                    End If
                    If j = 2 Then
                        ' Doubling single quotes keeps a value such as O'Neil inside the SQL
                        ' literal as O''Neil. An empty lookup result means no grade has that name.
                        Grade = CALNELIA.GetFeileValue("MEMBER_GRADE", "MEMBER_GRADE_ID", "GRADE_NAME='" & Replace(CStr(cellValue), "'", "''") & "'")
                        If Grade = "" Then
                            g.Add("GRADE_NAME", cellValue)
                            g.Add("DISCOUNT_PERCENT", 1)
                            conn1.Add(g)
                            ' The new grade's ID is read back by name and stored as a Long. A
                            ' non-numeric result makes CLng throw, which ends the whole import
                            ' through the Catch.
                            GradeName = CALNELIA.GetFeileValue("MEMBER_GRADE", "MEMBER_GRADE_ID", "GRADE_NAME='" & Replace(CStr(cellValue), "'", "''") & "'")
                            g.Add("MEMBER_GRADE_ID", CLng(GradeName))
                            Grade = GradeName
                            CALNELIA.AddSQL("MEMBER_GRADE", g, "")
                        End If
                    End If
                    If j = 2 Then
                        a.Add(OutValues(j - 1), Grade)
                        isok = True
                    ElseIf j = 4 Then
                        a.Add(OutValues(j - 1), getSexIndex(cellValue))
                    ElseIf j = 8 Then
                        a.Add(OutValues(j - 1), getIdentityTypeIndex(cellValue))
                    ElseIf j = 11 Or j = 14 Then
                        ' Birth year and validity date are kept as text. An empty one (Nothing)
                        ' fails the row as a member number already there does, and the next row
                        ' is read: the member screens read both as dates.
                        If cellValue Is Nothing Then
                            isok = False
                            Exit For
                        End If
                        a.Add(OutValues(j - 1), cellValue.ToString)
                    Else
                        If j = 1 Then
                            ' A non-empty result means this member number is already stored, so
                            ' the rest of the row is not read and the row counts as a failure.
                            FindID = CALNELIA.GetFeileValue("MEMBER", "MEMBER_NO", "MEMBER_NO='" & Replace(CStr(cellValue), "'", "''") & "'")
                            If FindID <> "" Then
                                isok = False
                                Exit For
                            Else
                                isok = True
                            End If

                        End If
                        a.Add(OutValues(j - 1), cellValue)
                    End If
                Next
                If isok = True Then
                    sucess = sucess + 1
                    ' Fields the sheet does not supply get fixed starting values, with REG_DATE
                    ' set to the current time as text.
                    a.Add("MEMBER_PASSWORD", "")
                    a.Add("BALANCE", 0)
                    a.Add("LEAVING_DEAL_TIMES", 0)
                    a.Add("BONUS", 0)

                    a.Add("PAGE_URL", "")
                    a.Add("REG_DATE", Now.ToString)
                    a.Add("CUSTOM_C1", "")
                    a.Add("CUSTOM_C2", "")
                    a.Add("CUSTOM_C3", "")
                    a.Add("CUSTOM_C4", "")
                    a.Add("MEMBER_STATE", "Y")
                    conn.Add(a)
                    ' The member ID is looked up by name plus member number only after
                    ' conn.Add(a), then sent with the full row to CALNELIA.AddSQL.
                    Mem_id = CALNELIA.GetFeileValue("MEMBER", "MEMBER_ID", "MEMBER_NAME='" & Replace(CStr(a("MEMBER_NAME")), "'", "''") & "' and MEMBER_NO='" & Replace(CStr(a("MEMBER_NO")), "'", "''") & "'")
                    a.Add("MEMBER_ID", Mem_id)
                    CALNELIA.AddSQL("MEMBER", a, "")
                Else
                    failure = failure + 1
                End If
                ProgressBar1.Value = ProgressBar1.Value + 1
            Next
        Catch ex As Exception
            ' Rows after the one that threw are neither imported nor counted in the totals.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "错误")
        End Try
        ' Loop errors are shown above, then the workbook is still closed and the counts are still
        ' returned.
        excelBook.Close()   '关闭工作簿
        excelApp.Quit()
        sheet = Nothing
        excelBook = Nothing
        excelApp = Nothing
        ' The returned text carries both counts and is what Button1_Click shows.
        MemberExecltoData = "  数据导入完成！ 导入成功：" & sucess & "条  导入失败：" & failure & " 条 "
    End Function
 
End Class
