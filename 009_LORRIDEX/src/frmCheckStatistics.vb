' Partial form class that declares the controls of a check-statistics window: buttons, two combo
' boxes, a checkbox, a list view with one column-header field per column, a save dialog and a
' status strip with a progress bar and a money-total label. It also keeps a running total and a
' CallaFen object built from MK.OleConn and "check_configuration". The constructor builds the
' controls, and Dispose releases the component container.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCheckStatistics
    Inherits DevComponents.DotNetBar.Office2007Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_TJ As System.Windows.Forms.Button
    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class bind to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents lstView_Info As System.Windows.Forms.ListView
    Friend WithEvents CH_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_UserName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Onecheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_TwoCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_ThreeCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_FourCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_FiveCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_SixCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Stats As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbo_CheckStats As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chbox_checkStats As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_OutExcel As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl_info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btn_TJTJ As System.Windows.Forms.Button
    Friend WithEvents CH_Monery As System.Windows.Forms.ColumnHeader
    Friend WithEvents tssl_MoneryTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cbo_StaticUP As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_UP As System.Windows.Forms.Button
    Friend WithEvents btn_speedyQuery As System.Windows.Forms.Button

    ''' <summary>
    ''' Field, so its value persists between calls and starts at zero for each new form.
    ''' </summary>
    Private total_monery As Double = 0

    ''' <summary>
    ''' Field initializers run before the constructor body, so MK.OleConn is read when the form is
    ''' created, before InitializeComponent.
    ''' </summary>
    Private mypz As New CallaFen.CallaFen(MK.OleConn, "check_configuration")

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the components container is not touched; the Nothing check
        ' covers a form with no container components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
