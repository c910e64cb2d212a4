Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Staff
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed objects must not be touched.
        ' components stays Nothing when the designer adds nothing that needs it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class call runs whether or not disposing is True, so the control's own
        ' resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents DoubleInput2 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput3 As DevComponents.Editors.DoubleInput
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents DoubleInput4 As DevComponents.Editors.DoubleInput
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents DoubleInput5 As DevComponents.Editors.DoubleInput
    Friend WithEvents tishi As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers run before the constructor body, so this object is built before
    ''' InitializeComponent. CALNELIA.OleConn must already be set whenever a Staff control is created,
    ''' including when the designer creates one.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "SHOPPING_GUIDE")

    Dim GUIDE_ID As Integer
    ''' <summary>
    ''' Now is read once, when the control is constructed, not when a record is saved. A screen left
    ''' open keeps that earlier time.
    ''' </summary>
    Dim RegDate As Date = Now

    ''' <summary>
    ''' Created together with the control, so handlers declared with Handles PhasedExplain are
    ''' attached from construction onward.
    ''' </summary>
    Private WithEvents PhasedExplain As New PhasedExplain

    ''' <summary>
    ''' Any code added here that touches controls must come after InitializeComponent, because the
    ''' control fields are Nothing until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
