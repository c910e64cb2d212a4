' Holds the per-instance state of the Consume control: table accessors that share the
' CALNELIA.OleConn connection, child forms declared WithEvents so Handles clauses in the class can
' bind to their events, and working values such as totals and flags. All fields are built when the
' control is constructed, before InitializeComponent runs, so some database work happens at
' construction time.
Imports DevComponents.DotNetBar
Imports CallaFen
Imports MySql.Data.MySqlClient
Imports System.Security.Permissions

Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    'Windows 窗体设计器所必需的

    Dim myMemberType As String = "本店会员"
    ''' <summary>
    ''' Each Consume creates and keeps one instance of each of these forms for its lifetime, rather
    ''' than a new one per use.
    ''' </summary>
    Private WithEvents myform1 As New fuwuticheng
    Private WithEvents ticheng As New yuangongticheng

    Private mydd As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Deal_Detail") '查询数据库里的商品信息'
    Private mysz As New CallaFen.CallaFen(CALNELIA.OleConn, "Commission_set_up") '查询数据库设置表的信息'
    Private WithEvents Replacementshop As New Replacement
    Dim zhufuquere As Boolean = False
    ''' <summary>
    ''' Field initializers run in textual order, so mysz above is already built when this query
    ''' runs; moving this line above mysz would make the call fail at construction.
    ''' </summary>
    Dim sz As DataTable = mysz.Find("", "", "")
    Dim splb As String = ""
    Dim MyProductNO As String = ""
    Dim MyProductNO1 As String = ""
    Private WithEvents myForm As New SelectProduct
    Private WithEvents myFormReturnChoice As New ReturnChoice

    Dim zhekuoje As Double = 1 '折扣金额赋值1 防止空错误
    Private WithEvents myZhiFu As ZhiFuForm = New ZhiFuForm

    Dim OrderZhaoLing As Integer = 0

    Dim huiyuan_zhifu As New ArrayList


    Private mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_DETAIL") '查询数据库里的成交明细表的信息'
    Private myyg As New CallaFen.CallaFen(CALNELIA.OleConn, "SHOPPING_GUIDE")
    Dim lv As New ListViewItem
    Dim taocanjinge As Double = 0
    Private mytt As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Member") '查询数据库里的会员表(用来展示)信息'


    Private WithEvents myselectserver As New xiaofeifuwu

    Dim Currkouchucishu As Integer = 0
    Dim CurrXiaofeijifen As Integer = 0
    Dim xiaoshuoje As String = ""
    Dim taocan As Boolean = False
    Dim taocancs As String = ""
    Dim taocanje As String = ""
    Private WithEvents myCSZhiFu As New CSZhiFuForm
    Private mysc As New CallaFen.CallaFen(CALNELIA.OleConn, "Stage_Classification") '查询项目阶段表的信息'
    Dim tichebili As Integer = 0
    Private WithEvents xuanzehuiyan1 As New xiaofeiyuyue

    Private WithEvents RecordsCheck As New Records_Check


    Private WithEvents tuihuozhifu As New tuihuozhifu
    Private WithEvents tuihuanzhifu As New tuihuanzhifu
    Private WithEvents jizhanhuiyuan As New jizhanhuiyuan
    Dim tuih1 As Double = 0 '待退金额0 防止出错
    Dim thjf1 As Double = 0

    Private mybb As New CallaFen.CallaFen(CALNELIA.OleConn, "Return_Of_Goods")
    Private mygg As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_DETAIL")
    Dim CurrFormNo2 As String = ""
    Private myee As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_HISTORY")
    Dim RegDate As Date = Now
    Dim sumje As Double = 0

    Private WithEvents myyuangong As New yuangong
    Private WithEvents xiugaimi1 As New xiugaimima

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; finalizer calls pass False
        ' and skip this, and components may be Nothing if the designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always called, whatever the value of disposing, so the base control can release its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
