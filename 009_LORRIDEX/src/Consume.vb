' Declares the controls and per-instance state of a Windows Forms user control: labels, a
' DotNetBar check box, text boxes, a button, two grids whose columns are kept as separate fields,
' and private DataRow, Hashtable, array, numeric and string fields. Each control field is Friend
' WithEvents. The state fields start at their type defaults (Nothing, 0, False) and keep their
' values for the lifetime of one control instance.
Imports System.Drawing.Printing
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these fields reachable from the whole assembly, and WithEvents means assigning
    ''' a new instance moves any Handles-bound handlers to it and unhooks the old one.
    ''' </summary>
    Friend WithEvents huiyuanka As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents yinfu_jifen As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents zhifu_jine As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Service_No As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents xiaoshou As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents xiaoshuozong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    ''' <summary>
    ''' DataGridViewX derives from the standard DataGridView, so the usual Rows, Columns and cell
    ''' events apply.
    ''' </summary>
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ButtonX27 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewX2 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents gudingzhekou As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' VB accepts Unicode letters in identifiers; a column's Name, used by Cells("...") lookups, is
    ''' set separately from the field name and can differ from it.
    ''' </summary>
    Friend WithEvents 服务编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 消费积分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣总次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicks on a button column's cells raise no event on the column itself; the owning grid
    ''' reports them through CellContentClick, with ColumnIndex telling which column.
    ''' </summary>
    Friend WithEvents 员工 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents 总积分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents yuangongID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 是否充值 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 原始价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 最终单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 总价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tishi As System.Windows.Forms.Label

    ''' <summary>
    ''' Only a reference, Nothing until assigned, so reading a column through it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private CurrMember As DataRow
    Private SysInfo As DataRow
    ''' <summary>
    ''' Nothing until created; keys and values are Object, and indexing a missing key returns
    ''' Nothing rather than throwing.
    ''' </summary>
    Private myChargeCount As Hashtable   '统计充值本店
    ''' <summary>
    ''' Dim at class level declares a Private field, and a String field starts as Nothing, which
    ''' VB's = operator treats as equal to "".
    ''' </summary>
    Dim CurrFormNo As String
    Private bb As Integer

    Private CurrProdact As DataRow

    ''' <summary>
    ''' One As clause covers every name in the list, so both are Double, which holds 0.1 inexactly:
    ''' 0.1 + 0.2 gives 0.30000000000000004, so comparing amounts needs Round, available unqualified
    ''' through the System.Math import.
    ''' </summary>
    Private SHISHOU_CASH1, KOUCHU_CARD_BALANCE1 As Double
    Private ZhiFuMsg As String
    Dim TAOCANMX11 As Boolean
    ''' <summary>
    ''' Nothing until sized with ReDim; ReDim Preserve can resize only the last dimension.
    ''' </summary>
    Dim bctcmx1(,) As String '标准套餐明细
    ''' <summary>
    ''' Int32 is the same type as Integer; going past 2147483647 throws OverflowException under VB's
    ''' default checking.
    ''' </summary>
    Dim m1 As Int32
    Dim minxicz As Boolean
    Dim xuliehao As String
    Dim kouci As Integer
    Dim currServer As DataRow
    Dim congdanxiang As String
    Dim danxiangcishu As Integer
    Dim curtaocan As DataRow
    Dim chongzhilei As String
    Dim curtaocanxiang As DataRow
    Dim PrnServerList As String
    Dim msgs As String
    Dim pddj As String

    Dim tb20 As String
    Dim thbh As String
    Private CurrProdact1 As DataRow

    Dim SHITUIXIANJIN_CASH1 As Double
    Dim TUIHUOZhaoLing1 As Double
    Dim XIAOFEIConsumePWD1 As String
    Dim tuihuomsg As String
    Dim CurrFormNo1 As String
    Dim CurrFormNo3 As String
    Dim checkchongzhi As Boolean
    Dim congzhi_1 As Double
    Dim tuihuomsg1 As String
    Dim tuihuosumxianjing As Double
    Dim ZhaoLing_th As Double
    Dim kouchu1 As Double
    Dim CheckBoxX_3 As Boolean
    Dim sumxs As String
    Dim zongcisu_1 As Integer
    ''' <summary>
    ''' The shared As clause makes all four of these fields String.
    ''' </summary>
    Dim anliu, anliubb As String
    Dim shopColumn, shopRow As String

End Class
