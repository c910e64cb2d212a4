' Holds the state behind a Windows Forms user control: grid text-box columns, a print document,
' numeric inputs, labels, and many per-transaction fields such as flags, counters, arrays and
' dialog instances. Field initializers run during construction, before InitializeComponent, so
' system info is loaded and the CallaFen table objects on MK.OleConn are created at that point.
' Dialogs live in WithEvents fields, so handlers declared with Handles clauses on those fields get
' attached. Dispose frees the designer component container first and then the base control.
Imports CallaFen

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on the disposing path. A finalizer call (disposing
        ' False) skips them, and so does a container that is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case and after the components, so the base control always releases its own
        ' resources, even when there was nothing to free here.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The column fields are WithEvents, so column or cell handlers can bind to them by these exact
    ''' names, mixed generic and Chinese as they are.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_INFO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_GROUP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_INFO1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_GROUP1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents BALANCE1 As DevComponents.Editors.DoubleInput
    Friend WithEvents qiankuan_1 As DevComponents.Editors.DoubleInput
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 折扣 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Info_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GROUP_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tishi As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label

    ''' <summary>
    ''' Public, so the owner can set the current member row directly. It stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Public CurrMember As DataRow
    ''' <summary>
    ''' Evaluated once per instance while the control is constructed. If loadSysInfo throws,
    ''' creating the control fails.
    ''' </summary>
    Private SysInfo As DataRow = MK.loadSysInfo()

    '@@---创建窗体实例--------------------------------
    Private WithEvents myform1 As New yuangongticheng

    Private myMemberType As String = "本店会员"

    '@@记录当前的计次价格
    Private myChargeCount As Hashtable


    '@@记录当前计次会员可做的数量
    Private mychatgetaocan As Hashtable
    '记录套餐的剩余次数
    Private mytaocancishu As Hashtable

    '查找当前的会员应该做的服务
    Private fuwuliebie As String

    ''' <summary>
    ''' Created together with the control rather than on demand, so each HYFunds owns one
    ''' SelectServer for its whole lifetime. WithEvents lets that dialog's events reach handlers in
    ''' this class.
    ''' </summary>
    Private WithEvents myselectserver As New SelectServer()

    Private currServer As DataRow

    Private jiance As String = ""

    ''' <summary>
    ''' Bound to "View_PRODUCT_INFO" at construction and shares MK.OleConn with the other CallaFen
    ''' fields declared below.
    ''' </summary>
    Private mydb As CallaFen.CallaFen = New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO")

    ''' <summary>
    ''' By the time InitializeComponent runs, every field initializer in this class has already
    ''' executed. Designer setup can therefore rely on SysInfo and the CallaFen and dialog objects
    ''' already existing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


    '10月8日新增加
    Private anliu As String
    Private anliubb As Integer
    ''' <summary>
    ''' cfs has no initializer but still starts False, the Boolean default, the same as cfz with its
    ''' explicit False.
    ''' </summary>
    Private cfs As Boolean
    Private cfz As Boolean = False
    ''' <summary>
    ''' Captures Now at the moment the instance is built, not at the time of any later action,
    ''' unless other code reassigns it.
    ''' </summary>
    Private RegDate As DateTime = Now
    Private FormNo As String
    Private qiankuanshe As Integer = 0
    Private yu_e As Double

    '套餐次数管理
    Private currServer1 As DataRow
    Private tccf As Boolean = False
    Private chaxuncunzai1 As Boolean
    Private hang As Integer
    Private danlie As Integer
    Private TAOCANJC As Boolean
    Private cishu As Integer = 0
    Private TCjinge As Integer = 0
    ''' <summary>
    ''' A two-dimensional array with no size yet. It is Nothing until it is ReDim'd or assigned, so
    ''' indexing it before then throws NullReferenceException.
    ''' </summary>
    Private bccf As String(,)

    Private m As Integer


    ''' <summary>
    ''' Two separate taocanxuanze instances are kept, this one and taocanxuanze2, so a handler can
    ''' tell which one raised an event from the field named in its Handles clause.
    ''' </summary>
    Private WithEvents taocanxuanze1 As New taocanxuanze
    Private taocanNO As String
    Private panduantaocan As Boolean = False
    Private BHNO As String = ""

    '-----------另外一种省钱卡项目（查询选中行d值，优先扣除会员所选服务）------------------------
    Private sum2 As Integer
    Private tcqcf As Boolean = False
    Private xuliehao1 As String = ""
    Private jisu As Integer = 0
    Private TAOCANDANCI As Integer = 0
    '-------------------套餐扣款（多次其中一次）-------------------------------------
    Private TAOCANMX As Boolean

    ''' <summary>
    ''' Like bccf, this array is Nothing until it is sized, and m1 sits beside it the same way m
    ''' sits beside bccf.
    ''' </summary>
    Private bctcmx As String(,)
    Private m1 As Integer

    Private currServer2 As DataRow
    ''' <summary>
    ''' Another eagerly created dialog instance, so its events can be handled here through
    ''' WithEvents.
    ''' </summary>
    Private WithEvents Selectfuwu1 As New Selectfuwu
    Private zscf As Boolean = False
    Private chaxunzscunzai As Boolean
    Private zsdanlie As Integer
    Private zshang As Integer

    Private TAOCANZS As Boolean
    Private zscishu As Integer = 0
    ''' <summary>
    ''' The earlier gift amount on record, decimals kept.
    ''' </summary>
    Private zsjinge As Double = 0


    Private WithEvents taocanxuanze2 As New taocanxuanze
    Private zengsongtaocanNO As String
    Private panduanzstaocan As Boolean = False
    Private BHNOZS As String = ""

    Private zsqcf As Boolean = False
    Private zssum2 As Integer
    Private zsxuliehao1 As String = ""
    Private zsjisu As Integer = 0
    Private ZENGSONGMX As Boolean
    Private ZENGSONGDANCI As Integer = 0


    ''' <summary>
    ''' Created eagerly with the control, like the other dialog fields.
    ''' </summary>
    Private WithEvents yuangongxuanze1 As New ygtichengxuanze   '@@员工选择界面
    Private mytg As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")     '员工数据库

    ''' <summary>
    ''' mytg, mysc, mycz and mytgt are each separate CallaFen objects, all opened on the same
    ''' MK.OleConn but on different table names, with mytg and mytgt both on SHOPPING_GUIDE.
    ''' </summary>
    Private mysc As New CallaFen.CallaFen(MK.OleConn, "Stage_Classification")  '商品分类

    Private tichebili1 As Integer = 0
    Private yungongCF As Boolean = False

    ''' <summary>
    ''' A second CallaFen instance on the same "SHOPPING_GUIDE" table as mytg.
    ''' </summary>
    Private mytgt As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")
    Private mycz As New CallaFen.CallaFen(MK.OleConn, "Commission_set_up")
    ''' <summary>
    ''' tichebilie is a Double, while tichebili1 above is an Integer. Assigning 12.5 to tichebili1
    ''' stores 12 under VB's banker's rounding, whereas tichebilie keeps 12.5.
    ''' </summary>
    Private tichebilie As Double = 0
    Private tichejine As Double = 0
    Private zongjia As Double = 0

    Private msmmsg As String = ""    '短信内容


End Class
