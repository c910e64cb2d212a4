' Holds the shared state of the HYFunds1 form: system settings loaded through MK, several CallaFen
' table accessors on MK.OleConn, and dialog forms declared WithEvents so the class's other parts
' can handle their events. All fields are initialized as the form is constructed, before
' InitializeComponent runs. Counters, flags and amounts start at zero, False or empty.
Imports CallaFen.CallaFen
Imports System.data.oledb
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs at construction, so an exception from loadSysInfo makes creating the form fail.
    ''' </summary>
    Dim SysInfo As DataRow = MK.loadSysInfo() '系统配置文件 
    Private WithEvents myform1 As New yuangongticheng
    Dim myMemberType As String = "本店会员"
    Dim caozuoyuan1 As String = ""
    Private WithEvents myselectserver As New SelectServer
    Dim jiance As String = ""
    Private mydb As New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO")
    Private cfz As Boolean = False
    ''' <summary>
    ''' Captured once at construction, so it keeps the form's creation time rather than the time of
    ''' later use.
    ''' </summary>
    Private RegDate As Date = Now()
    Private qiankuanshe As Integer = 0
    ''套餐充值相关变量
    Private tccf As Boolean = False
    Private cishu As Integer = 0
    Private TCjinge As Integer = 0
    Private WithEvents taocanxuanze1 As New taocanxuanze
    Dim panduantaocan As Boolean = False
    Private BHNO As String = ""
    Private tcqcf As Boolean = False
    Dim xuliehao1 As String = ""
    Dim jisu As Integer = 0
    Dim TAOCANDANCI As Integer = 0
    '赠送相关
    Private WithEvents Selectfuwu1 As New Selectfuwu
    Private zscf As Boolean = False
    Private zscishu As Integer = 0
    Private zsjinge As Double = 0
    Private WithEvents taocanxuanze2 As New taocanxuanze
    Dim panduanzstaocan As Boolean = False
    Private BHNOZS As String = ""
    Private zsqcf As Boolean = False
    Dim zsxuliehao1 As String = ""
    Dim zsjisu As Integer = 0
    Dim ZENGSONGDANCI As Integer = 0
    Private WithEvents yuangongxuanze1 As New ygtichengxuanze '员工提成选择框
    Dim mytg As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")
    Dim mysc As New CallaFen.CallaFen(MK.OleConn, "Stage_Classification")
    Dim tichebili1 As Integer = 0
    Dim yungongCF As Boolean = False
    ''' <summary>
    ''' Separate instance over the same SHOPPING_GUIDE table as mytg.
    ''' </summary>
    Private mytgt As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")
    Private mycz As New CallaFen.CallaFen(MK.OleConn, "Commission_set_up")
    Dim tichebilie As Double = 0
    Private tichejine As Double = 0
    Private zongjia As Double = 0
    Dim msmmsg As String = ""
    Dim bFormDragging As Boolean = False

    'Windows 窗体设计器所必需的

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skips components when the designer created none; with disposing False, only the base
        ' class is disposed.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
