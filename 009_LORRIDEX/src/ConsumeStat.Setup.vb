' Sets up the control's shared state: CallaFen objects on the CALNELIA.OleConn connection, each
' given a table or view name, a form number, and two event-wired sub-objects.
Partial Public Class ConsumeStat
    Inherits System.Windows.Forms.UserControl
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "View_DEAL_HISTORY")
    Dim mybb As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Deal_Detail")
    Dim mytt As New CallaFen.CallaFen(CALNELIA.OleConn, "Product_Group")
    Dim mysc As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_HISTORY")
    Dim mymx As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_DETAIL")
    Dim ProductClass As New DataTable
    Dim WithEvents jizhanhuiyuan As New jizhanhuiyuan
    Dim mypi As New CallaFen.CallaFen(CALNELIA.OleConn, "PRODUCT_INFO")
    Dim mybf As New CallaFen.CallaFen(CALNELIA.OleConn, "RecordStorage")
    Dim myff As New CallaFen.CallaFen(CALNELIA.OleConn, "StorageList")
    ''' <summary>
    ''' Field initializers run when each instance is created, so every control gets its own form
    ''' number.
    ''' </summary>
    Dim ordno As String = CALNELIA.CreateFormNo

    Dim WithEvents xiugaimi1 As New xiugaimima

    ''' <summary>
    ''' By the time InitializeComponent runs, the field initializers above have already run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is true and the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
