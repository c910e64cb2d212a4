' Sets up the ConsumeStat1 form's data fields and lifetime: the table and view wrappers, the two
' child forms and an order number are all created by field initializers when an instance is built,
' before the constructor runs InitializeComponent, and Dispose releases designer components before
' the base form.
Imports Microsoft.Office.Interop
Imports System.Drawing
Imports CallaFen
Imports System.Data.OleDb
Imports System.Data
Imports DevComponents.AdvTree

Partial Public Class ConsumeStat1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    ''' <summary>
    ''' These wrappers all share CALNELIA.OleConn and are created when the form is constructed.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "View_DEAL_HISTORY")
    Dim mybb As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Deal_Detail")
    Dim mytt As New CallaFen.CallaFen(CALNELIA.OleConn, "Product_Group")
    Dim mysc As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_HISTORY")
    Dim mymx As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_DETAIL")
    Dim ProductClass As New DataTable   '产品分类
    Private WithEvents jizhanhuiyuan As New jizhanhuiyuan
    Private bFormDragging As Boolean = False

    Dim mypi As New CallaFen.CallaFen(CALNELIA.OleConn, "PRODUCT_INFO")  '产品表
    Dim mybf As New CallaFen.CallaFen(CALNELIA.OleConn, "RecordStorage")
    Dim myff As New CallaFen.CallaFen(CALNELIA.OleConn, "StorageList")
    ''' <summary>
    ''' CreateFormNo runs once per form instance, so the number stays fixed for the form's lifetime
    ''' unless it is reassigned.
    ''' </summary>
    Dim ordno As String = CALNELIA.CreateFormNo()
    Private WithEvents xiugaimi1 As New xiugaimima

    Public Sub New()
        InitializeComponent()
    End Sub

    '释放资源
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, and when disposing is False (finalization)
        ' managed objects are left untouched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
