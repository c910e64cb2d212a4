' Declares the fields, native calls and lifetime code of a borderless-style Windows form that
' pairs toolkit controls with four CallaFen objects over charge-history, charge-detail,
' product-group and package-schedule data. Control fields stay Nothing until the constructor runs
' InitializeComponent. All four CallaFen objects share one connection from CALNELIA.OleConn, and
' AnimateWindow with its flag constants is available for animated show and hide.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddFondsStat1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class attach to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx5 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents DateTimeInput9 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents DateTimeInput10 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX10 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX12 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Field initializers run when the form is constructed, after the base constructor and before
    ''' InitializeComponent. CALNELIA.OleConn is therefore read at that moment, for each of these four
    ''' objects.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Charge_History") '定义一个数据库操作对象
    ''' <summary>
    ''' Each object gets the same shared connection but a different view or table name.
    ''' </summary>
    Dim mybb As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Charge_Detail") '定义一个数据库操作对象
    Dim mytb As New CallaFen.CallaFen(CALNELIA.OleConn, "Product_Group") '定义一个数据库操作对象
    Dim mytc As New CallaFen.CallaFen(CALNELIA.OleConn, "Package_Schedule") '定义一个数据库操作对象
    ''' <summary>
    ''' ProductClass1 starts as an empty table with no columns.
    ''' </summary>
    Dim ProductClass1 As New DataTable
    ''' <summary>
    ''' Created with the form; WithEvents exposes its events to Handles clauses.
    ''' </summary>
    Private WithEvents jizhanhuiyuan As LORRIDEX.jizhanhuiyuan = New jizhanhuiyuan
    ' Members for tracking the form’s dragging state.
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Dragging starts off; oPointClicked holds Point.Empty until assigned.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point

    ' Declarations for AnimateWindow function:
#Region "AnimateWindow"
    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error report the cause when this returns False.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function AnimateWindow(ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    End Function
    ''' <summary>
    ''' These flags are bits combined with Or, for example AW_SLIDE Or AW_HOR_POSITIVE gives
    ''' &amp;H40001.
    ''' </summary>
    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    ''' <summary>
    ''' AW_HIDE and AW_ACTIVATE choose between hiding the window and showing and activating it.
    ''' </summary>
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000
#End Region

    ''' <summary>
    ''' Controls are Nothing until InitializeComponent runs, so no control is touched before this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer registered none, so it is checked before
        ' disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the form and its child controls are released even without
        ' components.
        MyBase.Dispose(disposing)
    End Sub
End Class
