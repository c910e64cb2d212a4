<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddFondsStat
    Inherits System.Windows.Forms.UserControl

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle the box's events through a Handles clause, and
    ''' assigning a new instance to the field moves those handlers to it; Friend makes the box
    ''' reachable from code in the same assembly.
    ''' </summary>
    Friend WithEvents TextBoxX17 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX18 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX19 As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' The labels are also declared WithEvents, so replacing one at run time rewires any
    ''' Handles-clause handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid column fields are only typed references; their order in a grid comes from the
    ''' grid's Columns collection, not from declaration order or the numbers in their names.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column8 has the same type as the numbered columns, so code can treat it like them.
    ''' </summary>
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
