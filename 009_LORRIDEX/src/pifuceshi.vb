' Shows skin test records in a list view. For each test Identifier it takes the row with the
' highest Records_ID, gathers every row with that Identifier, and folds their skin part, content
' and summary text into one list item. On load the form opens the shared OleConn and lists records
' for the member in hyID, which Memeber_ID can fill beforehand. The query button relists by a date
' range and an optional member number or name. A double click opens a TestView dialog for the
' selected row, and an export button writes the list to a file after a permission check.
Imports CallaFen
Imports CallaFen.CallaFen
Imports System.Data
Imports System.Data.OleDb
Imports LORRIDEX.HelperClass


Public Class pifuceshi
    ''' <summary>
    ''' Table access object bound to the shared OleConn and the Skin_test_records table. The
    ''' one-argument Find calls pass a full SQL string, and the three-argument calls pass only a
    ''' filter condition in the middle argument.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Skin_test_records")


''' <summary>
''' Closes OleConn when the form is disposed. The connection is shared, so any later user must
''' reopen it, as pifuceshi_Load does.
''' </summary>
Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
End Sub
Private Sub pifuceshi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Opens OleConn only when it is closed, so the form works when opened again after an
        ' earlier dispose closed the connection.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        ' The default range runs from one calendar month before now up to now.
        Me.DateTime_track.Value = DateAdd(DateInterval.Month, -1, Now)
        Me.DateTime_track1.Value = Now()
        ' Lists records for the member ID in hyID. Memeber_ID must run before the form loads for
        ' this to filter on a member; otherwise MEMBER_ID is compared with an empty string.
        Memeber_CX(hyID.Text.Trim)
End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        huiyuan_text1.Focus()
        LoadVwList1()
    End Sub
    ''' <summary>
    ''' Fills the member boxes. pifuceshi_Load reads hyID, and LoadVwList1 matches huiyuan_text1 as
    ''' either a number or a name.
    ''' </summary>
    Sub Memeber_ID(ByVal IDNO As String, ByVal HYXM As String)
        hyID.Text = IDNO
        huiyuan_text1.Text = HYXM

    End Sub
    ''' <summary>
    ''' Rebuilds the list from the latest record of each test within the chosen dates, optionally
    ''' narrowed to one member. The texts in columns 7 and 8 come from every row sharing that test's
    ''' Identifier.
    ''' </summary>
    Sub LoadVwList1()
        ' a starts at 1, rises once per detail row and is not reset between items, so it keeps
        ' growing across the whole list. It is used only for the row height below.
        Dim a As Integer = 1
        Dim ID, i As Integer
        Dim as1 As String = ""
        Dim itx As ListViewItem
        Dim ID1 As String
        ID1 = ""
        Dim xuhao As Integer = 1
        Dim sql0 As String
        ' The subquery keeps, for each Identifier, only the row with the largest Records_ID, so
        ' each test yields one header row.
        sql0 = "SELECT * from Skin_test_records where Records_ID in(select max(Records_ID)from Skin_test_records group by Identifier)"
        Dim sSQL As String
        ' DateDiff('d', Test_Date, start) <= 0 holds when Test_Date is on or after the start day,
        ' and DateDiff('d', Test_Date, end) >= 0 holds when it is on or before the end day. Both
        ' limits are inclusive at day level.
        sSQL = sql0 & " and " & _
                  "DateDiff('d',Test_Date,#" & DateTime_track.Value.ToShortDateString() & "#)<=0 " & _
                  " and  DateDiff('d',Test_Date,#" & DateTime_track1.Value.ToShortDateString() & "#)>=0"
        If huiyuan_text1.Text <> "" Then
            ' The box text is matched against member number or member name. Single quotes are
            ' doubled so a value containing an apostrophe stays inside the SQL literal.
            sSQL = sSQL & " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If

        Dim MyDataTable As DataTable = New DataTable()
        MyDataTable = mydb.Find(sSQL)
        ListViewEx1.Items.Clear()
        For ID = 0 To MyDataTable.Rows.Count - 1
            Dim dd As String
            dd = MyDataTable.Rows(ID)("Identifier").ToString()
            Dim Meb As DataTable = New DataTable()
            Dim t, z, x, y, w, d, b As String
            t = ""
            z = ""
            x = ""
            y = ""
            w = ""
            d = ""
            b = ""
            ' Fetches every detail row with this Identifier, in the order Find returns them.
            Meb = mydb.Find("", "Identifier='" & dd.Replace("'", "''") & "'", "")
            For i = 0 To Meb.Rows.Count - 1
                as1 = Meb.Rows(i)("ID").ToString()
                ' A row whose ID differs from the previous row's starts a new numbered entry. A
                ' row repeating the previous ID counts as a continuation and goes into t and w
                ' instead.
                If as1 <> ID1 Then
                    ' Mid with length Len-1 drops the last character, so "abc," becomes "abc".
                    ' An empty value stays empty.
                    z = Mid(Meb.Rows(i)("Skin_Content").ToString(), 1, Math.Max(0, Len(Meb.Rows(i)("Skin_Content").ToString()) - 1))

                    y = Meb.Rows(i)("Skin_Part").ToString()
                    d = Meb.Rows(i)("Summarize_the_contents").ToString()
                    If b = "" Then
                        ' b collects "number、part[summary]" lines and x collects
                        ' "number、part[content]" lines, joined by line breaks. For example, two
                        ' distinct IDs with parts A and B give x as "1、A[...]" followed by
                        ' "2、B[...]" on the next line.
                        b = b & xuhao & "、" & y & "[" & d & "]"
                    Else
                        b = b & vbCrLf & xuhao & "、" & y & "[" & d & "]"
                    End If
                    If x = "" Then
                        x = x & xuhao & "、" & y & "[" & z & "]"
                    Else
                        x = x & vbCrLf & xuhao & "、" & y & "[" & z & "]"
                    End If
                    ID1 = as1
                    a = a + 1
                    xuhao = xuhao + 1

                Else
                    ' Continuation rows append their trimmed content to t, and w keeps the part of
                    ' the last such row.
                    t = t & Mid(Meb.Rows(i)("Skin_Content").ToString(), 1, Math.Max(0, Len(Meb.Rows(i)("Skin_Content").ToString()) - 1))

                    w = Meb.Rows(i)("Skin_Part").ToString()
                    ID1 = as1
                    a = a + 1
                End If
            Next

            ' Continuation text becomes one extra "part[content]" line in x. When t is empty, w is
            ' appended with no line break, which adds nothing if no continuation row occurred.
            If t <> "" Then
                t = w & "[" & t & "]"
                x = x & vbCrLf & t
            Else
                t = w
                x = x & t
            End If
            itx = New ListViewItem
            ' The row height comes from a 1-pixel-wide image list: a = 3 gives 30 pixels, and any
            ' value above 5 gives 50. SmallImageList belongs to the whole list view, so the last
            ' item processed sets the height for all rows.
            If a > 0 And a <= 5 Then
                Dim imglist As New ImageList
                imglist.ImageSize = New Size(1, a * 10)
                ListViewEx1.SmallImageList = imglist
            Else
                Dim imglist As New ImageList
                imglist.ImageSize = New Size(1, 50)
                ListViewEx1.SmallImageList = imglist
            End If

            ' Columns are the item text MEMBER_ID, then Identifier, member number, name, sex,
            ' mobile, phone, x, b, test date, testers and operator. The double-click handler reads
            ' these by index.
            itx.Text = MyDataTable.Rows(ID)("MEMBER_ID").ToString()
            itx.SubItems.Add(MyDataTable.Rows(ID)("Identifier").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("MEMBER_NO").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("MEMBER_NAME").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("SEX").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("MOBILE_NO").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("TEL").ToString())
            itx.SubItems.Add(x)
            itx.SubItems.Add(b)
            itx.SubItems.Add(MyDataTable.Rows(ID)("Test_Date").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("Testers").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("OPERATOR_ID").ToString())
            ' The source DataRow is kept in Tag so the double-click handler can read Identifier
            ' from it.
            itx.Tag = MyDataTable.Rows(ID)
            ListViewEx1.Items.Add(itx)
            ' Clearing the ID tracker and the numbering makes each item's entries start at 1 and
            ' makes its first detail row always open a new entry.
            as1 = ""
            ID1 = ""
            xuhao = 1
        Next
        MyDataTable = Nothing
        itx = Nothing
        huiyuan_text1.Focus()
    End Sub
    ''' <summary>
    ''' Builds items the same way as LoadVwList1, but it selects latest records only by MEMBER_ID,
    ''' with no date or name filter. It also limits the detail rows to that member.
    ''' </summary>
    Sub Memeber_CX(ByVal IDNO1 As String)
        Dim a As Integer = 1
        Dim ID, i As Integer
        Dim as1 As String = ""
        Dim itx As ListViewItem
        Dim ID1 As String
        ID1 = ""
        Dim xuhao As Integer = 1
        Dim sql0, sSQL As String
        sql0 = "SELECT * from Skin_test_records where Records_ID in(select max(Records_ID)from Skin_test_records group by Identifier)"
        sSQL = sql0 & "and MEMBER_ID='" & IDNO1.Replace("'", "''") & "'"

        Dim MyDataTable As DataTable = New DataTable()
        MyDataTable = mydb.Find(sSQL)
        ListViewEx1.Items.Clear()
        For ID = 0 To MyDataTable.Rows.Count - 1
            Dim dd As String
            dd = MyDataTable.Rows(ID)("Identifier").ToString()
            Dim Meb As DataTable = New DataTable()
            Dim t, z, x, y, w, d, b As String
            t = ""
            z = ""
            x = ""
            y = ""
            w = ""
            d = ""
            b = ""
            Meb = mydb.Find("", "MEMBER_ID='" & IDNO1.Replace("'", "''") & "'and Identifier='" & dd.Replace("'", "''") & "'", "")
            For i = 0 To Meb.Rows.Count - 1
                as1 = Meb.Rows(i)("ID").ToString()
                If as1 <> ID1 Then
                    z = Mid(Meb.Rows(i)("Skin_Content").ToString(), 1, Math.Max(0, Len(Meb.Rows(i)("Skin_Content").ToString()) - 1))

                    y = Meb.Rows(i)("Skin_Part").ToString()
                    d = Meb.Rows(i)("Summarize_the_contents").ToString()
                    If b = "" Then
                        b = b & xuhao & "、" & y & "[" & d & "]"
                    Else
                        b = b & vbCrLf & xuhao & "、" & y & "[" & d & "]"
                    End If
                    If x = "" Then
                        x = x & xuhao & "、" & y & "[" & z & "]"
                    Else
                        x = x & vbCrLf & xuhao & "、" & y & "[" & z & "]"
                    End If
                    ID1 = as1
                    a = a + 1
                    xuhao = xuhao + 1

                Else
                    t = t & Mid(Meb.Rows(i)("Skin_Content").ToString(), 1, Math.Max(0, Len(Meb.Rows(i)("Skin_Content").ToString()) - 1))

                    w = Meb.Rows(i)("Skin_Part").ToString()
                    ID1 = as1
                    a = a + 1
                End If
            Next

            If t <> "" Then
                t = w & "[" & t & "]"
                x = x & vbCrLf & t
            Else
                t = w
                x = x & t
            End If
            itx = New ListViewItem
            If a > 0 And a <= 5 Then
                Dim imglist As New ImageList
                imglist.ImageSize = New Size(1, a * 10)
                ListViewEx1.SmallImageList = imglist
            Else
                Dim imglist As New ImageList
                imglist.ImageSize = New Size(1, 50)
                ListViewEx1.SmallImageList = imglist
            End If

            itx.Text = MyDataTable.Rows(ID)("MEMBER_ID").ToString()
            itx.SubItems.Add(MyDataTable.Rows(ID)("Identifier").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("MEMBER_NO").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("MEMBER_NAME").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("SEX").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("MOBILE_NO").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("TEL").ToString())
            itx.SubItems.Add(x)
            itx.SubItems.Add(b)
            itx.SubItems.Add(MyDataTable.Rows(ID)("Test_Date").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("Testers").ToString())
            itx.SubItems.Add(MyDataTable.Rows(ID)("OPERATOR_ID").ToString())
            itx.Tag = MyDataTable.Rows(ID)
            ListViewEx1.Items.Add(itx)
            as1 = ""
            ID1 = ""
            xuhao = 1
        Next
        MyDataTable = Nothing
        itx = Nothing
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian grants "SUJUDAOCHU". Otherwise a message says the
        ' function is for paid users only.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            ' With an empty list, a message reports that no records were found, and no dialog
            ' opens.
            If ListViewEx1.Items.Count = 0 Then
                MessageBox.Show("没有找到记录，无法导出数据！")
                Exit Sub
            End If
            Dim SaveFileName11 As String = ""
            ' The default file name is a Chinese title for the member skin test table, followed by
            ' the year, month and day numbers, each followed by its Chinese unit character.
            SaveFileDialog1.FileName = "会员皮肤测试表_" & Microsoft.VisualBasic.Year(Microsoft.VisualBasic.Now) &
            "年" & Microsoft.VisualBasic.Month(Microsoft.VisualBasic.Now) &
            "月" & Microsoft.VisualBasic.Now.Day & "日"

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                SaveFileName11 = SaveFileDialog1.FileName
                ' Passes the list view itself, so the export reflects the rows and columns
                ' currently shown.
                SaveDataToExcel(ListViewEx1, SaveFileName11)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ListViewEx1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.DoubleClick
        If sender.SelectedItems.count > 0 Then
            Dim id As String
            Dim name, IDNO, jilupath, Summarize_text, Test_Date As String
            ' Identifier comes from the DataRow in Tag. The other values come from columns by
            ' index: 3 is the member name, 7 the part and content text, 8 the summary text and 0
            ' the member ID.
            id = CType(sender.SelectedItems(0).tag, DataRow)("Identifier").ToString()
            name = ListViewEx1.SelectedItems(0).SubItems(3).Text
            IDNO = ListViewEx1.SelectedItems(0).SubItems(7).Text
            Summarize_text = ListViewEx1.SelectedItems(0).SubItems(8).Text

            jilupath = ListViewEx1.SelectedItems(0).SubItems(0).Text
            Test_Date = ListViewEx1.SelectedItems(0).SubItems(10).Text

            ' ceshi receives the Identifier before xianshi receives the display values, and then
            ' the dialog is shown modally.
            Dim testViewForm As New TestView
            testViewForm.ceshi(id)
            testViewForm.xianshi(name, IDNO, Summarize_text, jilupath, Test_Date)
            testViewForm.ShowDialog()

        End If
    End Sub

End Class
