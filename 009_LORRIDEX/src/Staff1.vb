' Partial staff-entry window form for shopping guides that holds fields for email, phone, name, an
' ID and a three-column list view, plus a database wrapper opened on the "SHOPPING_GUIDE" table.
' It also keeps state for dragging the form and a saved region, and imports the Win32
' AnimateWindow call with its flag constants. The constructor runs InitializeComponent, and
' Dispose releases the components container before the base form.
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Staff1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents E_mail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tel_FIELD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents xingming As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents id_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents 员工编号 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 员工姓名 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 联系电话 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tishi As System.Windows.Forms.Label

    ''' <summary>
    ''' Created by the field initializer, so it exists before the constructor body calls
    ''' InitializeComponent.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE") '导购
    Dim GUIDE_ID As Integer
    ''' <summary>
    ''' Captured once when the form instance is created, not when it is shown.
    ''' </summary>
    Dim RegDate As Date = Now

    Dim WithEvents PhasedExplain As New PhasedExplain

    Dim oOriginalRegion As Region = Nothing
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point

    ''' <summary>
    ''' These are bit flags that combine with Or; for example, AW_SLIDE Or AW_HOR_POSITIVE gives
    ''' &amp;H40001.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error give the reason when the call returns False.
    ''' </summary>
    <DllImport("user32", EntryPoint:="AnimateWindow", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function AnimateWindow(ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, as on the finalizer path, the managed container is left alone
        ' and only the base cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
