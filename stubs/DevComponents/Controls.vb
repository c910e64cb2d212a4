' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar2.dll): the plain controls
' (Office2007Form, ButtonX, PanelEx, LabelX, GroupPanel, TextBoxX, CheckBoxX, ComboBoxEx,
' DataGridViewX, ListViewEx, ReflectionImage), each the WinForms control it extends plus the
' appearance members the designers set.

Namespace DevComponents.DotNetBar

    Public Class Office2007Form
        Inherits Form
    End Class

    ''' <summary>A button; with SubItems it gets a drop-down arrow whose menu raises the items' Click.</summary>
    Public Class ButtonX
        Inherits Button
        Private Const ArrowWidth As Integer = 14
        Private _imagePosition As eImagePosition
        Private _arrowDown As Boolean
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Checked As Boolean
        Public ReadOnly Property SubItems As New SubItemsCollection(Nothing)

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                If value = eImagePosition.Top Then TextImageRelation = TextImageRelation.ImageAboveText
            End Set
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _arrowDown = SubItems.Count > 0 AndAlso e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not _arrowDown Then
                MyBase.OnClick(e)
                Return
            End If
            _arrowDown = False
            Dim menu As New ContextMenuStrip
            For Each item In SubItems
                If Not item.Visible Then Continue For
                Dim it = item
                menu.Items.Add(it.Text, Nothing, Sub() it.RaiseClick())
            Next
            menu.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If SubItems.Count = 0 Then Return
            Dim x = Width - ArrowWidth, y = Height \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 3, x, Height - 4)
            e.Graphics.FillPolygon(SystemBrushes.ControlText, {New Point(x + 3, y - 2), New Point(x + 10, y - 2), New Point(x + 6, y + 2)})
        End Sub
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DialogResult As DialogResult
        Public ReadOnly Property Style As New ItemStyle
    End Class

    Public Class LabelX
        Inherits Label

        ' Texts may carry markup such as <b>...</b>; the label shows the plain text.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = System.Text.RegularExpressions.Regex.Replace(If(value, ""), "<[^>]*>", "")
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public Property CheckValue As Object
    End Class

    ''' <summary>
    ''' A ComboBox. The designers set DrawMode OwnerDrawFixed, which draws the items itself; no code
    ''' here draws them, so the value is only held and the box keeps drawing its items' text.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Shadows Property DrawMode As DrawMode
    End Class

    Public Class DataGridViewX
        Inherits DataGridView
        Public Property PaintEnhancedSelection As Boolean

        ' .NET's DataGridView raises CellValueChanged only when a set changes the cell's value; Mono's
        ' raises it on every set, so a screen that sets the cell again in that event (HYFunds'
        ' qudiaobuguifan) would never stop. Each cell keeps the value it last raised the event with.
        Private ReadOnly Raised As New Runtime.CompilerServices.ConditionalWeakTable(Of DataGridViewCell, Object)

        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
                Dim last As Object = Nothing
                If Raised.TryGetValue(cell, last) AndAlso Object.Equals(last, cell.Value) Then Return
                Raised.Remove(cell)
                Raised.Add(cell, cell.Value)
            End If
            MyBase.OnCellValueChanged(e)
        End Sub
    End Class

    Public Class ListViewEx
        Inherits ListView
        Public ReadOnly Property Border As New ElementStyle
    End Class

    ''' <summary>A panel with a caption (its Text).</summary>
    Public Class GroupPanel
        Inherits GroupBox
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
    End Class

    Public Class ReflectionImage
        Inherits PictureBox
    End Class

End Namespace
