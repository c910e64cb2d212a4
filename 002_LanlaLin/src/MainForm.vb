Imports System.Net.WebRequestMethods
Imports System.Threading
Imports System.Windows.Forms
Imports CallaFen.CallaFen
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports USBKey.USBKey

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits Office2007Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only created when the designer adds a component that needs disposing, so
        ' it can be Nothing. The disposing check keeps managed cleanup off the finalizer path,
        ' where other managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This must run even when components is Nothing, so the base form still releases its
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents frmMain As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Timer_TanChuang As System.Windows.Forms.Timer
    Friend WithEvents TANCHUANG As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Because this field is WithEvents, assigning a new USBKey instance moves every Handles
    ''' myUsb.* handler to the new object and detaches it from the old one. Assigning Nothing leaves
    ''' those handlers with no source.
    ''' </summary>
    Friend WithEvents myUsb As USBKey.USBKey

    ''' <summary>
    ''' This field has no As clause, so it is typed Object. Every use of it is late bound, and its
    ''' runtime type is whatever was last stored in it.
    ''' </summary>
    Dim CurrPath ' CurrPath 为程序当前所在找路径
    Dim myab As CallaFen.CallaFen '数据库语句 事务处理中对象
    Dim mytb As DataTable 'Data表，用于保存数据集
    Dim reg_NO As String '登陆注册码
    Dim title As String
    Dim i As Integer
    ''' <summary>
    ''' This is a WithEvents field like myUsb, so reassigning it rewires its Handles clauses to the
    ''' new instance and drops them from the old one.
    ''' </summary>
    Friend WithEvents yuyuetixingtanchu2 As yuyuetixingtanchu1
    Dim myfrmMSG As frmMSG
    ''' <summary>
    ''' Until it is first assigned this holds Date.MinValue, 1 January of year 1. A countdown
    ''' measured against it before it is set comes out as a span of about two thousand years rather
    ''' than zero.
    ''' </summary>
    Dim xianshijian As Date '用于倒计时显示时间

    Dim mystr1 As String

    ' USBKey加密狗 增加  Start ==============================
    Private Declare Ansi Function fx_DetectKey Lib "NuDisk21.dll" (ByVal strPassWord As String) As Boolean
    ''' <summary>
    ''' No CharSet is given, so this Declare marshals strings as ANSI, the same as fx_DetectKey. In
    ''' a VB Declare a ByVal String can be written into by the native side, and the change is copied
    ''' back to the caller's variable. So whatever the library writes into strRead is seen by the
    ''' caller.
    ''' </summary>
    Private Declare Function fx_KeyRead Lib "NuDisk21.dll" (ByVal strRead As String, ByVal address As Integer) As Boolean
    ''' <summary>
    ''' Declare does not load NuDisk21.dll when the form loads. It loads it on the first call to any
    ''' of these three functions. If the DLL is not on the search path, normally beside the
    ''' executable, that first call throws DllNotFoundException. A missing export throws
    ''' EntryPointNotFoundException instead.
    ''' </summary>
    Private Declare Sub fx_CloseKey Lib "NuDisk21.dll" ()
    ' USBKey加密狗 增加  End ==============================

    ' Every ribbon button and the home button shouye_1 open their screens through MenuClick, with
    ' the button as sender (its Name and Tag are what MenuClick reads). Load comes again after a
    ' change of shift (Relief): each button is joined once.
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For Each item As BaseItem In RibbonControl1.Controls.OfType(Of RibbonPanel).SelectMany(Function(p) p.Controls.OfType(Of RibbonBar)).SelectMany(Function(b) b.Items)
            RemoveHandler item.Click, AddressOf MenuClick
            AddHandler item.Click, AddressOf MenuClick
        Next
        KeyPreview = True
        ' The day's appointment reminder opens with the main window when appointments are due (it closes
        ' itself when none is within the time it lists). Posted: it shows once the main window's dialog runs
        ' (a window shown during this Load stays disabled by it). Closed, it gives the keys back here.
        If LORRIDEX.MK.GetExpireyuyue().Rows.Count > 0 Then
            yuyuetixingtanchu2 = New yuyuetixingtanchu1
            AddHandler yuyuetixingtanchu2.FormClosed, Sub() Focus()
            BeginInvoke(New MethodInvoker(AddressOf yuyuetixingtanchu2.Show))
        End If
    End Sub

    Private Sub shouye_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shouye_1.Click
        MenuClick(sender, e)
    End Sub

    ' F1-F6 as Label1 lists them: new member, recharge, checkout, members, consumption records,
    ' recharge records.
    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Dim fkeys() As BaseItem = {AddMember, HYFunds, Consume, Member, New ButtonItem With {.Name = "ConsumeSearch"}, New ButtonItem With {.Name = "AddFundsSearch"}}
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F6 Then MenuClick(fkeys(e.KeyCode - Keys.F1), e)
    End Sub

End Class
