' User control shell: the constructor builds the designer's controls, Dispose releases the
' designer's component container, and the fields hold three CallaFen objects made from MK.OleConn
' with the names Product_Group, Product_Info and View_Product_Info.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PruductSet
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components may be Nothing if no container was created, and are released only on an
        ' explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run before the constructor body, so these three objects exist before
    ''' InitializeComponent is called.
    ''' </summary>
    Dim mydb As CallaFen.CallaFen = New CallaFen.CallaFen(MK.OleConn, "Product_Group")
    Dim myProductdb As CallaFen.CallaFen = New CallaFen.CallaFen(MK.OleConn, "Product_Info")
    Dim View_Product_Info As CallaFen.CallaFen = New CallaFen.CallaFen(MK.OleConn, "View_Product_Info")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow

    Private OldPRODUCT_NO As String
    Private OldPRODUCT_NAME As String
End Class
