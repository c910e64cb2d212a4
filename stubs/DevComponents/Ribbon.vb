' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar2.dll): the ribbon (RibbonControl,
' RibbonPanel, RibbonBar). RibbonControl draws its RibbonTabItems as a header strip and shows the
' checked tab's panel; RibbonBar shows its ButtonItems as buttons that raise the items' Click.

Namespace DevComponents.DotNetBar

    Public Class RibbonControl
        Inherits Control
        Implements IItemHost
        Private Const HeaderHeight As Integer = 25
        Public Property CanCustomize As Boolean
        Public Property CaptionVisible As Boolean
        Public Property CategorizeMode As eCategorizeMode
        Public ReadOnly Property Items As SubItemsCollection
        Public Property KeyTipsFont As Font
        Public Property Office2007ColorTable As Rendering.eOffice2007ColorScheme
        Public ReadOnly Property QuickToolbarItems As New SubItemsCollection(Nothing)
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer

        Public Sub New()
            Items = New SubItemsCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, HeaderHeight, Width, Math.Max(0, Height - HeaderHeight))
            End Get
        End Property

        ' The shown tab headers and where they are drawn.
        Private Function Headers() As List(Of KeyValuePair(Of RibbonTabItem, Rectangle))
            Dim list As New List(Of KeyValuePair(Of RibbonTabItem, Rectangle))
            Dim x = 4
            For Each t In Items.OfType(Of RibbonTabItem)()
                If Not t.Visible Then Continue For
                Dim w = TextRenderer.MeasureText(t.Text, Font).Width + 16
                list.Add(New KeyValuePair(Of RibbonTabItem, Rectangle)(t, New Rectangle(x, 2, w, HeaderHeight - 2)))
                x += w + 2
            Next
            Return list
        End Function

        Private Sub ShowChecked()
            Dim tabs = Items.OfType(Of RibbonTabItem)().ToList()
            If Not tabs.Any(Function(t) t.Checked AndAlso t.Visible) Then
                Dim first = tabs.FirstOrDefault(Function(t) t.Visible)
                If first IsNot Nothing Then first.Checked = True
                Return
            End If
            For Each t In tabs
                If t.Panel IsNot Nothing Then t.Panel.Visible = t.Checked AndAlso t.Visible
            Next
            Invalidate()
        End Sub

        Private Sub ItemChanged(item As BaseItem) Implements IItemHost.ItemChanged
            Dim tab = TryCast(item, RibbonTabItem)
            If tab IsNot Nothing AndAlso tab.Checked Then
                For Each t In Items.OfType(Of RibbonTabItem)()
                    If t IsNot tab AndAlso t.Checked Then t.Checked = False
                Next
            End If
            If IsHandleCreated Then ShowChecked()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ShowChecked()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each h In Headers()
                If h.Key.Checked Then e.Graphics.FillRectangle(SystemBrushes.Control, h.Value)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, h.Value)
                TextRenderer.DrawText(e.Graphics, h.Key.Text, Font, h.Value, ForeColor)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each h In Headers()
                If h.Value.Contains(e.Location) Then
                    h.Key.Checked = True
                    h.Key.RaiseClick()
                End If
            Next
        End Sub
    End Class

    Public Class RibbonPanel
        Inherits Panel
        Public Property ColorSchemeStyle As eDotNetBarStyle
    End Class

    ''' <summary>A group of ribbon buttons with its Text as the caption below them.</summary>
    Public Class RibbonBar
        Inherits Control
        Implements IItemHost
        Private Const CaptionHeight As Integer = 16
        Public Property AutoOverflowEnabled As Boolean
        Public ReadOnly Property Items As SubItemsCollection
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Items = New SubItemsCollection(Me)
        End Sub

        ' The buttons to show, including those inside item containers.
        Private Shared Function Buttons(list As IEnumerable(Of BaseItem)) As IEnumerable(Of ButtonItem)
            Return list.Where(Function(i) i.Visible).SelectMany(Function(i) If(TypeOf i Is ButtonItem, {DirectCast(i, ButtonItem)}, Buttons(i.SubItems)))
        End Function

        Private Sub Build()
            SuspendLayout()
            Controls.Clear()
            Dim x = 2
            For Each item In Buttons(Items)
                Dim it = item
                ' Item texts may carry markup such as <b>...</b>; the button shows, and is sized to, the plain text.
                Dim text = System.Text.RegularExpressions.Regex.Replace(it.Text, "<[^>]*>", "")
                Dim b As New Button With {.Text = text, .Image = it.Image, .Tag = it, .FlatStyle = FlatStyle.Flat,
                    .TextImageRelation = TextImageRelation.ImageAboveText, .Location = New Point(x, 2),
                    .Size = New Size(Math.Max(56, TextRenderer.MeasureText(text, Font).Width + 12), Height - CaptionHeight - 4)}
                b.FlatAppearance.BorderSize = 0
                AddHandler b.Click, Sub() it.RaiseClick()
                Controls.Add(b)
                x += b.Width + 2
            Next
            ' The bar holds its items: it widens past its designer width when they need it.
            If x > Width Then Width = x
            ResumeLayout()
        End Sub

        Private Sub ItemChanged(item As BaseItem) Implements IItemHost.ItemChanged
            If IsHandleCreated Then Build()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Build()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, Height - CaptionHeight, Width, CaptionHeight)
            TextRenderer.DrawText(e.Graphics, Text, Font, r, SystemColors.GrayText)
            e.Graphics.DrawLine(SystemPens.ControlDark, Width - 1, 2, Width - 1, Height - 3)
        End Sub
    End Class

End Namespace
