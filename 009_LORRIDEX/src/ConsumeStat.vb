Option Strict Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConsumeStat
    Inherits System.Windows.Forms.UserControl

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' OPERATOR_ID here and SHOPPING_GUIDE_ID above are different combo boxes. A selection in one
    ''' does not filter by the other.
    ''' </summary>
    Friend WithEvents OPERATOR_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' Being Friend and WithEvents, this text box can be read or replaced from anywhere in the
    ''' assembly; assigning a new instance to MEMBER_NO moves every handler that names it in a
    ''' Handles clause from the old instance to the new one.
    ''' </summary>
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' EndData and StarData are two separate DateTimeInput controls; declaring them side by side
    ''' links them in no way, so each keeps its own value and raises its own events.
    ''' </summary>
    Friend WithEvents EndData As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents StarData As DevComponents.Editors.DateTimeAdv.DateTimeInput
    ''' <summary>
    ''' ButtonX2 and ButtonX1 are declared WithEvents, so their click handling can be attached
    ''' through Handles clauses that name these fields rather than through AddHandler calls.
    ''' </summary>
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TextBoxX fields from qiankuan down to daijingjuan_1 expose their contents as a String
    ''' Text property; with Option Strict Off, using that text in arithmetic or assigning it to a
    ''' numeric variable converts implicitly, so an entry that is not a number raises
    ''' InvalidCastException at run time instead of failing at compile time.
    ''' </summary>
    Friend WithEvents qiankuan As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents jifen_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents YOUHUI_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHISHOU_CASH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents KOUCHU_CARD_BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHISHOU_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents KOUCHU_DEALTIME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GET_BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents shijishoujinge As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' The order in which labels and text boxes are declared here says nothing about their position
    ''' or tab order on screen, which come from each control's own properties.
    ''' </summary>
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents qita_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents YINGSHOU_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents miandan_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dingjing_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents zhipiao_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents yinghuangka_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents daijingjuan_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' DataGridViewX1 is the only grid field; the DataGridViewTextBoxColumn fields that follow are
    ''' separate objects and appear in a grid only after they are added to its Columns collection.
    ''' </summary>
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column fields named in Chinese characters are ordinary Visual Basic identifiers, because the
    ''' language accepts Unicode letters in names; renaming such a field leaves any header text
    ''' already set on the column unchanged.
    ''' </summary>
    Friend WithEvents 会员编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 消费时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 应收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 欠款 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 优惠金额 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' <summary>
    ''' Like every control field in this class, this column holds Nothing until an instance is
    ''' assigned to it, so any code that reaches it before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Keys and values of this non-generic Hashtable are typed Object. Under Option Strict Off,
    ''' reads convert implicitly, so a value of the wrong type fails only at run time, not at
    ''' compile time. Reading a key that is not present returns Nothing instead of throwing.
    ''' </summary>
    Private ht As Hashtable

End Class
