Imports CallaFen
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConsumeStat1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents, so a Handles clause bound to one of these fields
    ''' follows whatever object the field holds; assigning a different control moves those handlers
    ''' to it, and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' TabControl1, TabControlPanel1 and PanelEx1 come from the DevComponents DotNetBar library,
    ''' not Windows Forms, so switching one to a standard control type only compiles if every member
    ''' used on it also exists on the new type.
    ''' </summary>
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' A TextBoxX gives its contents as a String through Text, so arithmetic needs a conversion
    ''' first; Val turns an empty box into 0, while CInt or CDec throw InvalidCastException on empty
    ''' or non-numeric text.
    ''' </summary>
    Friend WithEvents dunhuanjinge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' The columns numbered 15 to 31 are only typed fields; which grid a column appears in, and in
    ''' what order, depend on how it is added to that grid's Columns collection, not on the number
    ''' in its name.
    ''' </summary>
    Friend WithEvents DataGridViewX4 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents tiche_zong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents shishou_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents suliang_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents xianshi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fields such as 日期 and 会员编号NO are ordinary Visual Basic identifiers in Chinese characters;
    ''' references must use exactly these names, so renaming one means updating every reference in
    ''' the class.
    ''' </summary>
    Friend WithEvents DataGridViewX3 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column field's name is separate from the column's Name property, which Columns("...")
    ''' string lookups match, and from HeaderText, which the user sees; renaming the field changes
    ''' neither.
    ''' </summary>
    Friend WithEvents 日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员编号NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品类别 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单项价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 提成比例 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 提成类型 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 提成金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' SHOPPING_GUIDE_ID is a combo box; while nothing is chosen its SelectedIndex is -1 and
    ''' SelectedItem is Nothing, a case any reader of it must handle.
    ''' </summary>
    Friend WithEvents SHOPPING_GUIDE_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents huiyuan_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents 收款现金金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣除卡内金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣除消费次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务总金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 代金券 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 银行卡 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 积分支付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 积分兑换现金 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支票 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 订金 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 免单 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 其它 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 获得积分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支付类别 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支付方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务单号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Region wraps an unmanaged GDI region and implements IDisposable; a region kept in this field
    ''' stays alive until it is disposed or the form is collected.
    ''' </summary>
    Private oOriginalRegion As Region
    ''' <summary>
    ''' Point is a structure, so this field starts at (0, 0) rather than Nothing, and assigning it
    ''' copies both coordinates, so later changes to the source point leave the stored value
    ''' unchanged.
    ''' </summary>
    Private oPointClicked As Point


    ''' <summary>
    ''' AnimateWindow returns False when the call fails, for example when the handle is not a
    ''' window. dwTime is the animation length in milliseconds.
    ''' </summary>
    Declare Auto Function AnimateWindow Lib "user32" Alias "AnimateWindow" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' These constants have no As clause, so each takes its type from its literal, Integer here,
    ''' which matches the Integer dwFlags parameter. Flags are combined with Or, e.g. AW_SLIDE Or
    ''' AW_HOR_POSITIVE = 262144 + 1 = 262145.
    ''' </summary>
    Const AW_HOR_POSITIVE = 1 '从左到右打开窗体，存在转换，其中dwTime参数指定动画速度   
    ''' <summary>
    ''' The four direction flags are separate bits, 1, 2, 4 and 8, so they combine into diagonals,
    ''' e.g. AW_HOR_POSITIVE Or AW_VER_NEGATIVE = 1 + 8 = 9.
    ''' </summary>
    Const AW_HOR_NEGATIVE = 2 '从右到左打开窗体，存在动画，其中dwTime参数指定动画速度   
    Const AW_VER_POSITIVE = 4 '从上到下打开窗体，存在动画，其中dwTime参数指定动画速度   
    Const AW_VER_NEGATIVE = 8 ' 从下到上打开窗体，存在动画，其中dwTime参数指定动画速度   
    ''' <summary>
    ''' AW_CENTER is bit value 16; a shrink-to-center hide is AW_HIDE Or AW_CENTER = 65536 + 16 =
    ''' 65552.
    ''' </summary>
    Const AW_CENTER = 16 ' 若同时使用了AW_HIDE，则使窗体财内重叠；否则，窗口向外扩大 
    ''' <summary>
    ''' A fade-out is AW_HIDE Or AW_BLEND = 65536 + 524288 = 589824. A fade-in is AW_ACTIVATE Or
    ''' AW_BLEND = 131072 + 524288 = 655360.
    ''' </summary>
    Const AW_HIDE = 65536 '隐藏窗口，缺省使是激活窗口
    ''' <summary>
    ''' AW_HIDE is 2^16 and AW_ACTIVATE is 2^17, distinct powers of two, so Or and + give the same
    ''' result when each flag appears once; adding one flag twice with + would carry into another
    ''' bit.
    ''' </summary>
    Const AW_ACTIVATE = 131072 ' 激活窗口，不可与AW_HIDE同时使用  
    ''' <summary>
    ''' A right-to-left slide-in is AW_SLIDE Or AW_ACTIVATE Or AW_HOR_NEGATIVE = 262144 + 131072 + 2
    ''' = 393218.
    ''' </summary>
    Const AW_SLIDE = 262144 ' 使用滑动类型，当使用AW_CENTER时，该标志被忽略   
    ''' <summary>
    ''' Constants declared in a class without an access modifier are Private, so these flags are
    ''' visible only inside ConsumeStat1, while the Declare statement above is Public by default.
    ''' </summary>
    Const AW_BLEND = 524288 ' 使用淡入效果，只有当hWnd为顶层窗口的时候才可以使用
    ''' <summary>
    ''' Hashtable stores and returns Object, so under Option Strict a value read back needs a cast.
    ''' Reading a key that is absent returns Nothing instead of throwing.
    ''' </summary>
    Dim ht As Hashtable

End Class
