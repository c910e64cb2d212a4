' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar2.dll): the item types (BaseItem,
' ButtonItem and the ribbon/menu items) and the item collection. Items are components, not
' controls: their host (RibbonBar, RibbonControl, ButtonX, TabControl) shows them and raises Click.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A control that shows items and is told when one of them changes.</summary>
    Friend Interface IItemHost
        Sub ItemChanged(item As BaseItem)
    End Interface

    Public Class BaseItem
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Friend Host As IItemHost
        Public Property Name As String = ""
        ' MenuClick (002) reads sender.Tag.ToString on every ribbon button, set or not.
        Public Property Tag As Object = ""
        Public Property GlobalItem As Boolean
        Public Property CanCustomize As Boolean = True
        Public Property BeginGroup As Boolean
        Public ReadOnly Property SubItems As New SubItemsCollection(Nothing)
        Public Event Click As EventHandler

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Protected Sub Changed()
            If Host IsNot Nothing Then Host.ItemChanged(Me)
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class SubItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseItem)
        Private ReadOnly _owner As IItemHost

        Friend Sub New(owner As IItemHost)
            _owner = owner
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            If _owner IsNot Nothing Then
                item.Host = _owner
                _owner.ItemChanged(item)
            End If
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Private _checked As Boolean
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property FontBold As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property Image As Image
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ImagePosition As eImagePosition
        Public Property ItemAlignment As eItemAlignment
        Public Property PopupAnimation As ePopupAnimation
        Public Property ShowSubItems As Boolean = True
        Public Property SubItemsExpandWidth As Integer

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                Changed()
            End Set
        End Property
    End Class

    Public Class Office2007StartButton
        Inherits ButtonItem
    End Class

    Public Class ColorPickerDropDown
        Inherits ButtonItem
    End Class

    ''' <summary>A ribbon tab header; its Panel shows while it is checked (see RibbonControl).</summary>
    Public Class RibbonTabItem
        Inherits ButtonItem
        Public Property Panel As RibbonPanel
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property PaddingBottom As Integer
        Public Property PaddingTop As Integer
        Public Property Stretch As Boolean
    End Class

    Public Class ItemContainer
        Inherits BaseItem
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
        Public Property ItemSpacing As Integer
        Public Property LayoutOrientation As eOrientation
        Public Property MinimumSize As Size
    End Class

    Public Class GalleryContainer
        Inherits ItemContainer
        Public Property EnableGalleryPopup As Boolean
        Public Property MultiLine As Boolean
        Public Property PopupUsesStandardScrollbars As Boolean
    End Class

    Public Class QatCustomizeItem
        Inherits BaseItem
    End Class

    Public Class TextBoxItem
        Inherits BaseItem
        Public Property Caption As String
        Public Property WatermarkColor As Color
    End Class

End Namespace

Namespace DevComponents.AdvTree
    ''' <summary>Tree column header; only held by two designers, never shown.</summary>
    Public Class ColumnHeader
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Width As New ColumnWidth
    End Class

    Public Class ColumnWidth
        Public Property Absolute As Integer
    End Class
End Namespace
