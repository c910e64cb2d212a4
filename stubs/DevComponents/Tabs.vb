' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar2.dll): TabControl with TabItem
' headers and TabControlPanel pages, over the WinForms TabControl/TabPage. The designers set
' SelectedTabIndex before adding the tabs and add the tabs before linking their pages, so the
' pages are put in tab order (hidden tabs left out) at EndInit and whenever a tab changes.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A tab header; AttachedControl is its page, Visible shows the header.</summary>
    Public Class TabItem
        Inherits BaseItem
        Private _attached As Control
        Public Property LightBorderColor As Color
        Public Property Tooltip As String

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>The page of a TabItem.</summary>
    Public Class TabControlPanel
        Inherits TabPage
        Public Property CanvasColor As Color
        Public ReadOnly Property Style As New ItemStyle
        Public Property TabItem As TabItem
    End Class

    Public Class TabsCollection
        Inherits SubItemsCollection
        Friend Sub New(owner As IItemHost)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Implements ISupportInitialize, IItemHost
        Private _wanted As Integer = -1
        Private _initializing As Boolean
        Private _syncing As Boolean
        Private _synced As Boolean
        Public Property CanReorderTabs As Boolean
        Public Property SelectedTabFont As Font
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        Public ReadOnly Property Tabs As TabsCollection
        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)

        Public Sub New()
            Tabs = New TabsCollection(Me)
        End Sub

        Private Function ItemOf(page As TabPage) As TabItem
            For Each t As TabItem In Tabs
                If t.AttachedControl Is page Then Return t
            Next
            Return Nothing
        End Function

        Public Property SelectedTabIndex As Integer
            Get
                If MyBase.SelectedTab Is Nothing Then Return _wanted
                Return Tabs.IndexOf(ItemOf(MyBase.SelectedTab))
            End Get
            Set(value As Integer)
                _wanted = value
                ApplyWanted()
            End Set
        End Property

        Public Shadows Property SelectedTab As TabItem
            Get
                Dim i = SelectedTabIndex
                Return If(i >= 0 AndAlso i < Tabs.Count, CType(Tabs(i), TabItem), Nothing)
            End Get
            Set(value As TabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property

        ' Selects the wanted tab if its page is shown, else the first shown page.
        Private Sub ApplyWanted()
            If _wanted < 0 OrElse _wanted >= Tabs.Count Then Return
            Dim page = TryCast(CType(Tabs(_wanted), TabItem).AttachedControl, TabPage)
            If page IsNot Nothing AndAlso TabPages.Contains(page) Then
                MyBase.SelectedTab = page
            ElseIf TabPages.Count > 0 AndAlso Not _initializing Then
                MyBase.SelectedTab = TabPages(0)
            End If
        End Sub

        Private Sub SyncTabs()
            If _initializing OrElse _syncing Then Return
            ' Before the first sync the selected page is just the first one added, not a choice.
            If _synced AndAlso MyBase.SelectedTab IsNot Nothing Then _wanted = SelectedTabIndex
            _synced = True
            _syncing = True
            Try
                Dim pages As New List(Of TabPage)
                For Each t As TabItem In Tabs
                    Dim p = TryCast(t.AttachedControl, TabPage)
                    If p Is Nothing OrElse Not t.Visible Then Continue For
                    p.Text = t.Text
                    pages.Add(p)
                Next
                If Not pages.SequenceEqual(TabPages.Cast(Of TabPage)()) Then
                    TabPages.Clear()
                    TabPages.AddRange(pages.ToArray())
                End If
                ApplyWanted()
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub ItemChanged(item As BaseItem) Implements IItemHost.ItemChanged
            SyncTabs()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _syncing Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For i = 0 To TabPages.Count - 1
                If GetTabRect(i).Contains(e.Location) Then ItemOf(TabPages(i))?.RaiseClick()
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            SyncTabs()
        End Sub
    End Class

End Namespace
