' Declares the control's data fields, four CallaFen objects sharing MK.OleConn and each bound to
' one named view or table, plus an empty DataTable.
Partial Public Class AddFondsStat
    Inherits System.Windows.Forms.UserControl

    'Windows 窗体设计器所必需的

    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Charge_History")
    Dim mybb As New CallaFen.CallaFen(MK.OleConn, "View_Charge_Detail")
    Dim mytb As New CallaFen.CallaFen(MK.OleConn, "Product_Group")
    Dim mytc As New CallaFen.CallaFen(MK.OleConn, "Package_Schedule")
    Dim ProductClass1 As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose; on the finalizer path only
        ' the base class cleans up.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
