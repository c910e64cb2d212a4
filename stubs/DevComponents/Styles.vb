' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar2.dll): the enums and the nested
' appearance objects (element/item styles, calendar and button settings) that the designers set.
' They only hold their values.

Namespace DevComponents.DotNetBar

    Public Enum eStyleBorderType
        Solid = 1
    End Enum

    Public Enum eButtonColor
        Blue
        BlueOrb
        BlueWithBackground
        Flat
        MagenataWithBackground
        Magenta
        MagentaWithBackground
        Office2007WithBackground
        OrangeWithBackground
    End Enum

    Public Enum eBorderType
        Bevel = 1
        DoubleLine
        Etched
        SingleLine
        Sunken
    End Enum

    Public Enum eColorSchemePart
        BarBackground = 1
        BarBackground2
        BarDockedBorder
        BarDockedText
        BarText
        ButtonPopupText
        ButtonPressedBorder
        ButtonPressedText
        CalendarCommandsBackground
        CalendarCommandsBackground2
        DockSiteBackColor
        DotNetBarBackground
        ItemBackground
        ItemBackground2
        ItemBorder
        ItemPressedBackground
        ItemPressedBackground2
        ItemPressedBorder
        ItemPressedText
        ItemText
        ItemText2
        MenuText
        MonthCalTitle
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        TabItemText
        WindowText
    End Enum

    Public Enum eImagePosition
        Top = 2
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        Office2007 = 3
    End Enum

    <Flags>
    Public Enum eBorderSide
        Left = 1
        Right = 2
        Bottom = 8
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum

    Public Enum eCornerType
        Rounded = 2
    End Enum

    Public Enum eButtonStyle
        ImageAndText = 2
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox = 1
    End Enum

    Public Enum eOrientation
        Vertical = 1
    End Enum

    Public Enum eTabStripStyle
        Office2007Dock = 1
        Office2007Document
        RoundHeader
        SimulatedTheme
        VS2005
        VS2005Document
    End Enum

    Public Enum eHotTrackingStyle
        Image = 2
    End Enum

    Public Enum ePopupAnimation
        SystemDefault
    End Enum

    Public Enum eItemAlignment
        Far = 1
    End Enum

    Public Enum eHorizontalItemsAlignment
        Right = 1
        Far = 3
    End Enum

    Public Enum eCategorizeMode
        Categories = 1
    End Enum

    ''' <summary>Background/border style of TextBoxX.Border, GroupPanel.Style, the input controls' BackgroundStyle.</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property BackColor As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>PanelEx.Style and TabControlPanel.Style.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public Property GradientAngle As Integer
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
    End Class

    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>The drop-down button of DateTimeInput.</summary>
    Public Class InputButtonSettings
        Public Property Visible As Boolean
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Rendering
    Public Enum eOffice2007ColorScheme
        Black = 2
    End Enum
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    ''' <summary>DateTimeInput.MonthCalendar: the calendar's look.</summary>
    Public Class MonthCalendarItem
        Public Property TodayButtonVisible As Boolean
        Public Property ClearButtonVisible As Boolean
        Public Property DisplayMonth As Date
        Public Property MarkedDates As Date()
        Public Property MonthlyMarkedDates As Date()
        Public Property AnnuallyMarkedDates As Date()
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
    End Class
End Namespace
