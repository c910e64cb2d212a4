' Declares the fields, constructor and disposal for a Windows Forms form that is split across
' partial files. Field initializers run in textual order before the constructor body. They open
' several CallaFen objects on MK.OleConn, each for one table or view, and create the child forms
' whose events this class can handle.
Imports System.Data
Imports System.Data.OleDb
Imports CallaFen.MsAccessDb
Imports CF

Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' By the time InitializeComponent runs, every field below already holds its initial value,
    ''' including the child forms and data objects.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Designer components are released only when disposing is True; the base Dispose runs in both
    ''' cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private myMemberType As String = "本店会员"

    ''' <summary>
    ''' Each Consume1 instance creates its own copies of these WithEvents forms when it is
    ''' constructed.
    ''' </summary>
    Private WithEvents myform1 As New fuwuticheng
    Private WithEvents ticheng As New yuangongticheng
    Dim mydd As New CallaFen.CallaFen(MK.OleConn, "View_Deal_Detail")
    Dim mysz As New CallaFen.CallaFen(MK.OleConn, "Commission_set_up")
    Private WithEvents Replacementshop As New Replacement
    Dim caozuoyuan1 As String = "" '操作员
    Dim zhufuquere As Boolean = False
    ''' <summary>
    ''' mysz must be declared above this line, because Find is called on it during construction. sz
    ''' keeps whatever that call returned.
    ''' </summary>
    Dim sz As System.Data.DataTable = mysz.Find("", "", "")
    Dim splb As String = ""
    Dim MyProductNO As String = ""
    Dim MyProductNO1 As String = ""
    Dim WithEvents myForm As New SelectProduct
    Dim WithEvents myFormReturnChoice As New ReturnChoice
    Dim zhekuoje As Double = 1
    Dim WithEvents myZhiFu As New ZhiFuForm
    Dim OrderZhaoLing As Integer = 0
    Dim huiyuan_zhifu As New ArrayList
    ''' <summary>
    ''' mydb and mygg are two separate objects on the same "DEAL_DETAIL" name.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "DEAL_DETAIL")
    Dim myyg As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")
    Dim lv As New ListViewItem
    Dim taocanjinge As Double = 0
    Dim mytt As New CallaFen.CallaFen(MK.OleConn, "View_Member")
    Private WithEvents myselectserver As New xiaofeifuwu
    Dim Currkouchucishu As Integer = 0
    Dim CurrXiaofeijifen As Integer = 0
    Dim xiaoshuoje As String = ""
    Dim taocan As Boolean = False '判断是不是第一次操作套餐,,如果不是，假如套餐内还选择新的服务或产品就当另外一单处理
    Dim taocancs As String = ""
    Dim taocanje As String = ""
    Dim WithEvents myCSZhiFu As New CSZhiFuForm
    Dim mysc As New CallaFen.CallaFen(MK.OleConn, "Stage_Classification")
    Dim tichebili As Integer = 0
    Dim WithEvents xuanzehuiyan1 As New xiaofeiyuyue
    Dim WithEvents RecordsCheck As New Records_Check
    Private WithEvents tuihuozhifu As New tuihuozhifu
    Private WithEvents tuihuanzhifu As New tuihuanzhifu
    Private WithEvents jizhanhuiyuan As New jizhanhuiyuan
    Dim tuih1 As Double = 0
    Dim thjf1 As Double = 0
    Dim mybb As New CallaFen.CallaFen(MK.OleConn, "Return_Of_Goods")
    Dim mygg As New CallaFen.CallaFen(MK.OleConn, "DEAL_DETAIL")
    Dim CurrFormNo2 As String = ""
    Dim myee As New CallaFen.CallaFen(MK.OleConn, "DEAL_HISTORY")
    ''' <summary>
    ''' Now is read once, at construction, not when RegDate is later used.
    ''' </summary>
    Dim RegDate As DateTime = Now
    Dim sumje As Double = 0
    Dim WithEvents myyuangong As New yuangong
    Dim WithEvents xiugaimi1 As New xiugaimima

#Region "自由拖动窗体"
    ''' <summary>
    ''' Starts False, so no drag is in progress when the form opens.
    ''' </summary>
    Private bFormDragging As Boolean = False
#End Region
End Class
