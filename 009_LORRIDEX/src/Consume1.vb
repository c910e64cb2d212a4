' Declares the state of a Windows Forms form: designer-created DotNetBar and WinForms controls
' held in WithEvents fields, private fields that keep the current member, product, service and
' package rows along with cash, balance and message values, and a Win32 AnimateWindow import with
' its animation flag constants. The form's other partial parts share these fields.
Imports DevComponents.DotNetBar
Imports System.Management
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports CallaFen.CallaFen
Imports DevComponents.Editors
Imports System.ComponentModel
Imports System.Collections
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these fields attach to the control's events
    ''' automatically, and assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ZheKou1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ORIGINAL_PRICE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRODUCT_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRODUCT_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Consume_MemberInfo4 As Consume_MemberInfo
    Friend WithEvents Consume_Search4 As Consume_Search
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Consume_MemberInfo2 As Consume_MemberInfo
    Friend WithEvents Consume_Search2 As Consume_Search
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' DevComponents numeric editors whose Value property is typed as Integer or Double, so no text
    ''' parsing is needed when reading them.
    ''' </summary>
    Friend WithEvents IntegerInput2 As DevComponents.Editors.IntegerInput
    Friend WithEvents DoubleInput6 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput7 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput8 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput9 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput10 As DevComponents.Editors.DoubleInput
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxX2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Each of the three PrintDocument instances raises its own PrintPage event, so each can draw a
    ''' different printed layout.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents tishi As System.Windows.Forms.Label
    Friend WithEvents ListViewEx3 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Holds a reference to a DataRow, so it shows that row's current values. It stays Nothing
    ''' until a member row is assigned, so code that reads its columns needs that assignment to have
    ''' happened first.
    ''' </summary>
    Private CurrMember As DataRow  '会员基本信息存储
    ''' <summary>
    ''' Non-generic Hashtable: keys and values are typed Object and must be cast when read, and a
    ''' key that is absent returns Nothing.
    ''' </summary>
    Private myChargeCount As Hashtable

    Private SysInfo As DataRow

    Private CurrFormNo As String

    Private bb As Integer

    Private CurrProdact As DataRow

    ''' <summary>
    ''' Like every Double field here, it is 0.0 when the form is constructed, until code assigns it.
    ''' </summary>
    Private SHISHOU_CASH1 As Double
    Private KOUCHU_CARD_BALANCE1 As Double
    Private ZhiFuMsg As String

    Private TAOCANMX11 As Boolean
    ''' <summary>
    ''' Two-dimensional string array that is Nothing until it is dimensioned, for example with
    ''' ReDim. Its rank is fixed at two.
    ''' </summary>
    Private bctcmx1(,) As String
    Private m1 As Integer

    Private minxicz As Boolean
    Private xuliehao As String
    Private kouci As Integer

    Private currServer As DataRow
    Private congdanxiang As String
    Private danxiangcishu As Integer

    Private curtaocan As DataRow
    Private chongzhilei As String
    Private curtaocanxiang As DataRow
    '支付结算界面
    Private PrnServerList As String
    Private msgs As String

    Private pddj As String
    Private tb20 As String

    Private thbh As String
    Private CurrProdact1 As DataRow
    '换货支付
    '集中充值界面
    Private SHITUIXIANJIN_CASH1 As Double
    Private TUIHUOZhaoLing1 As Double
    Private XIAOFEIConsumePWD1 As String
    Private tuihuomsg As String
    Private CurrFormNo1 As String
    Private CurrFormNo3 As String
    Private checkchongzhi As Boolean
    Private congzhi_1 As Double
    Private tuihuomsg1 As String
    Private tuihuosumxianjing As Double
    Private ZhaoLing_th As Double
    Private kouchu1 As Double
    Private CheckBoxX_3 As Boolean
    Private sumxs As String
    Private zongcisu_1 As Integer
    Private anliu As String
    Private anliubb As String

    Private shopColumn As String
    Private shopRow As String

    '微调、放大、缩小
    Private oOriginalRegion As System.Drawing.Region
    Private oPointClicked As Point
    ''' <summary>
    ''' SetLastError:=True lets Marshal.GetLastWin32Error read the failure code after a False
    ''' return. hwnd is the window handle to animate and dwTime is the duration in milliseconds.
    ''' </summary>
    <DllImport("user32", EntryPoint:="AnimateWindow", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function AnimateWindow(ByVal hwnd As IntPtr, _
                                         ByVal dwTime As Integer, _
                                         ByVal dwFlags As Integer) As Boolean
    End Function
    ''' <summary>
    ''' Flags are combined with Or into dwFlags. For example, AW_SLIDE Or AW_HOR_POSITIVE gives
    ''' &amp;H40001, a slide from left to right, and adding AW_VER_POSITIVE (&amp;H4) makes it
    ''' diagonal.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    ''' <summary>
    ''' 16 equals &amp;H10, a bit separate from the four direction bits &amp;H1 through &amp;H8. It
    ''' makes the window expand from, or collapse toward, its center.
    ''' </summary>
    Private Const AW_CENTER As Integer = 16
    ''' <summary>
    ''' Without AW_HIDE the call shows the window. With it, the window is hidden at the end of the
    ''' animation.
    ''' </summary>
    Private Const AW_HIDE As Integer = &H10000
    ''' <summary>
    ''' Activates the window as it is shown, so it is used with showing and not together with
    ''' AW_HIDE.
    ''' </summary>
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    ''' <summary>
    ''' Fade effect, applicable to top-level windows only, and used instead of AW_SLIDE rather than
    ''' combined with it.
    ''' </summary>
    Private Const AW_BLEND As Integer = &H80000

End Class
