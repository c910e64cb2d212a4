' Declares the controls that a Windows Forms window shows (DevComponents and standard WinForms
' controls), its print component, the class-level fields that hold its working state, and a Win32
' window-animation import with its flag constants. Because the class is Partial, every field here
' belongs to the one compiled type and is shared by all of its declarations. The controls are
' WithEvents fields, so handlers declared with Handles on them bind through these fields. Each
' state field starts at its type's default until code assigns it.
Imports CallaFen.CallaFen
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These WithEvents fields are Friend, so other code in the same assembly can read and replace
    ''' them. Assigning a new control to one moves every Handles-bound handler over to that control.
    ''' </summary>
    Friend WithEvents BONUS_Money1 As DevComponents.Editors.DoubleInput
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents shishoutaocan As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents taochanzong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents taocaancishu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Owe_Money As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SHOPPING_GUIDE_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents COMMENT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents zengsongjinge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DEAL_TIMES_Money As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LEAVING_DEAL_TIMES As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BONUS_Money As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHISHOU_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CheckPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CurrOP As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Calling Print on this component raises PrintPage once per page. Pages keep coming until the
    ''' handler leaves HasMorePages False.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Holding grid columns as fields lets code reach a column through the field instead of by
    ''' index or header name.
    ''' </summary>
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
    ''' Public, so code outside the form can set the member row. Like every DataRow, String and
    ''' CallaFen field here, it is Nothing until assigned.
    ''' </summary>
    Public CurrMember As DataRow
    ''' <summary>
    ''' Dim at class level makes a Private field. These Hashtables stay Nothing until created with
    ''' New, so any lookup before that throws NullReferenceException.
    ''' </summary>
    Dim myChargeCount As Hashtable
    Dim mychatgetaocan As Hashtable
    Dim mytaocancishu As Hashtable
    Dim fuwuliebie As String

    Dim currServer As DataRow
    Dim anliu As String
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False, so the counters and flags here begin
    ''' cleared without any setup code.
    ''' </summary>
    Dim anliubb As Integer
    Dim cfs As Boolean
    Dim FormNo As String


    Dim yu_e As Double
    Dim currServer1 As DataRow
    Dim chaxuncunzai1 As Boolean
    Dim hang As Integer
    Dim danlie As Integer
    Dim TAOCANJC As Boolean
    ''' <summary>
    ''' This two-dimensional String array is Nothing until sized with ReDim. ReDim Preserve keeps
    ''' its contents but may resize only the last dimension.
    ''' </summary>
    Dim bccf(,) As String
    Dim m As Integer
    Dim taocanNO As String

    Dim sum2 As Integer
    Dim TAOCANMX As Boolean


    ''' <summary>
    ''' The same ReDim Preserve rule as for bccf applies: only the last dimension can grow while
    ''' contents are kept.
    ''' </summary>
    Dim bctcmx(,) As String
    Dim m1 As Integer

    Dim currServer2 As DataRow


    Dim chaxunzscunzai As Boolean
    Dim zsdanlie As Integer
    Dim zshang As Integer
    Dim TAOCANZS As Boolean

    Dim zengsongtaocanNO As String



    Dim zssum2 As Integer

    Dim ZENGSONGMX As Boolean


#Region "窗体处理"

#Region "动画效果"
    ''' <summary>
    ''' This Region is Nothing until assigned. A Region set on a form clips the window's visible
    ''' shape to that area.
    ''' </summary>
    Private oOriginalRegion As System.Drawing.Region
    Private oPointClicked As System.Drawing.Point
    ''' <summary>
    ''' Each AW_ value is a single bit (1, 2, 4 up to 524288), so flags combine with Or into
    ''' dwFlags. For example, AW_HIDE Or AW_BLEND gives 65536 + 524288 = 589824. In Win32 the four
    ''' direction flags are ignored when AW_CENTER or AW_BLEND is given.
    ''' </summary>
    Const AW_HOR_POSITIVE As Integer = 1
    Const AW_HOR_NEGATIVE As Integer = 2
    Const AW_VER_POSITIVE As Integer = 4
    Const AW_VER_NEGATIVE As Integer = 8
    Const AW_CENTER As Integer = 16
    ''' <summary>
    ''' With AW_HIDE the window is hidden after the animation; without it the call shows the window.
    ''' AW_ACTIVATE also activates the window and is not to be combined with AW_HIDE.
    ''' </summary>
    Const AW_HIDE As Integer = 65536
    Const AW_ACTIVATE As Integer = 131072
    ''' <summary>
    ''' When none of AW_SLIDE, AW_BLEND or AW_CENTER is set, Win32 plays a roll animation.
    ''' </summary>
    Const AW_SLIDE As Integer = 262144
    Const AW_BLEND As Integer = 524288
    ''' <summary>
    ''' Declare Auto lets the runtime pick the ANSI or Unicode entry point. The arguments are the
    ''' window handle, the duration in milliseconds and the Or-combined AW_ flags, and the call
    ''' returns False when the animation fails.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

#End Region

#End Region

End Class
