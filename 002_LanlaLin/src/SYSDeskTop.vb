''' <summary>
''' A start-screen form: each button forwards a shared MenuClick call with a MainForm menu item, and
''' labels show today's date text. On load, the hidden wb browser requests a notice page, and only
''' when that page finishes does wb_DocumentCompleted read SiteInfo and the registration lookup. A
''' page titled "公告" plus a non-Nothing Sn result points WebBrowser1 at a URL built from
''' Head_Office; any other outcome shows Label2, WebBrowser1 and ButtonX13.
''' </summary>
Public Class SYSDeskTop

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        MenuClick(MainForm.AddMember, New System.EventArgs)
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        MenuClick(MainForm.Consume, New System.EventArgs)
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        MenuClick(MainForm.Member, New System.EventArgs)
    End Sub

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        MenuClick(MainForm.CEvent, New System.EventArgs)
    End Sub

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        MenuClick(MainForm.MSM, New System.EventArgs)
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        MenuClick(MainForm.HYFunds, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' wb is built in code and never shown; its DocumentCompleted event is what starts the second
    ''' step after the Navigate call in the load handler.
    ''' </summary>
    Dim WithEvents wb As New WebBrowser
 
    Private Sub SYSDeskTop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wb.Navigate(" http://www.vendor.example/notice.php/")

        Dim tudate As New LORRIDEX.Turndate
        Me.Label1.Text = tudate.nlgl(Now, False, False)
        Me.Label3.Text = "(" & tudate.nly(Now) & ")"
        jiazaiday()
    End Sub

    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        If wb.DocumentTitle.Trim = "公告" Then
            ' SiteInfo is assigned here as shared state outside this class, so it is refreshed
            ' each time wb finishes loading a page.
            SiteInfo = LORRIDEX.MK.loadSysInfo()
            Dim hs As Hashtable = LORRIDEX.MK.Sn(SiteInfo("Reg_No").ToString())
            If Not hs Is Nothing Then
                Label2.Visible = False
                ' Head_Office from the Sn result is added unencoded to the query string.
                WebBrowser1.Navigate(" http://www.vendor.example/notice.php/?sn=" & hs.Item("Head_Office"))
            Else
                Label2.Visible = True
                WebBrowser1.Visible = True
                ButtonX13.Visible = True
            End If
        Else
            Label2.Visible = True
            WebBrowser1.Visible = True
            ButtonX13.Visible = True
        End If
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        System.Diagnostics.Process.Start("iexplore.exe", "http://www.vendor.example/index.php?do=intro&class_id=006")
    End Sub
    Sub jiazaiday()

        ' Month and day are not zero padded, so month 3 is written as "3月".
        Me.Label4.Text = (Now.Year) & "年" & (Now.Month) & "月" & (Now.Day) & "日 " & zhousu(Now.DayOfWeek)
    End Sub

    Public Function zhousu(ByVal zhou As Integer) As String

        Dim weekName As String = ""

        ' zhou follows DayOfWeek numbering, where Sunday is 0, so 0 gives "星期天"; any value outside
        ' 0 to 6 returns an empty string.
        If zhou = 1 Then
            weekName = "星期一"
        ElseIf zhou = 2 Then
            weekName = "星期二"
        ElseIf zhou = 3 Then
            weekName = "星期三"
        ElseIf zhou = 4 Then
            weekName = "星期四"
        ElseIf zhou = 5 Then
            weekName = "星期五"
        ElseIf zhou = 6 Then
            weekName = "星期六"
        ElseIf zhou = 0 Then
            weekName = "星期天"
        End If
        Return weekName
    End Function


End Class
