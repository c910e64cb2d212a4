Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports System.Web.Mail
Imports LORRIDEX.SystemSet.SystemSet_ts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PruductSet1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader8 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MySqlConnection1 As MySql.Data.MySqlClient.MySqlConnection

    ''' <summary>
    ''' All three tables share the one connection object CALNELIA.OleConn. Field initializers run
    ''' before the body of New, so that connection must already be usable whenever this form is
    ''' constructed.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "Product_Group")
    ''' <summary>
    ''' This edits the same connection as mydb. The objects differ only in the table or view name
    ''' they are bound to.
    ''' </summary>
    Private myProductdb As New CallaFen.CallaFen(CALNELIA.OleConn, "Product_Info")
    Private View_Product_Info As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Product_Info")


    ''' <summary>
    ''' This starts as an empty table with no columns, so code reading it must not assume any schema
    ''' until it has been filled.
    ''' </summary>
    Private ProductClass As New DataTable
    ''' <summary>
    ''' These rows stay Nothing until a selection assigns them. Any member access before that throws
    ''' a NullReferenceException.
    ''' </summary>
    Private CurrProductClass As DataRow
    Private CurrServericClass As DataRow
    Dim caozuoyuan1 As String = ""
    ''' <summary>
    ''' These start as Nothing, unlike caozuoyuan1, which starts as an empty string. Instance calls
    ''' such as .Length or .Trim on them fail until they are assigned.
    ''' </summary>
    Private OldPRODUCT_NO As String
    Private OldPRODUCT_NAME As String


    ''' <summary>
    ''' Drag state starts idle: no saved region, not dragging, and a click point of (0,0).
    ''' </summary>
    Dim oOriginalRegion As System.Drawing.Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point


    ''' <summary>
    ''' Declare Auto lets the runtime pick the ANSI or Unicode entry point. dwTime is the animation
    ''' length in milliseconds. The call returns False when the animation does not run.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" Alias "AnimateWindow" (ByVal hwnd As IntPtr, ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean
    ''' <summary>
    ''' The flags below combine with Or. For example, AW_SLIDE Or AW_HOR_POSITIVE gives &amp;H40001,
    ''' and AW_HIDE Or AW_BLEND gives &amp;H90000.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = &H1 ' 动画从左到右显示。 
    Private Const AW_HOR_NEGATIVE As Integer = &H2 ' 动画从右到左显示.该标志可以在选择 AW_CENTER 标志时被忽略。
    Private Const AW_VER_POSITIVE As Integer = &H4 ' 动画从上到下显示。该标志可以在选择 AW_CENTER 标志时被忽略。 
    Private Const AW_VER_NEGATIVE As Integer = &H8 ' 动画从下到上显示。该标志可以在选择 AW_CENTER 标志时被忽略。
    Private Const AW_CENTER As Integer = &H10 ' 若使用了 AW_HIDE 标志，则使窗口向内重叠；若未使用 AW_HIDE 标志，则使窗口向外扩展。
    Private Const AW_HIDE As Integer = &H10000 ' 隐藏窗口，缺省则显示窗口。
    Private Const AW_ACTIVATE As Integer = &H20000 '激活窗口。在使用了 AW_HIDE 标志后不要使用这个标志。 
    Private Const AW_SLIDE As Integer = &H40000 '使用滑动类型动画效果。缺省则为滚动动画类型。当使用 AW_CENTER 标志时，这个标志就被忽略。 
    Private Const AW_BLEND As Integer = &H80000 '始用淡入淡出效果。 

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it does. Handles clauses attach only when each field is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only on an explicit Dispose, never from the finalizer path, where
        ' managed objects may already be gone. It can also be Nothing when no designer component
        ' needed a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed last, after the owned components, so its own cleanup still
        ' runs in both paths.
        MyBase.Dispose(disposing)
    End Sub
End Class
