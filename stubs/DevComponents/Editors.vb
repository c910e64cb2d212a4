' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar2.dll): the editors ComboItem,
' DoubleInput, IntegerInput and DateTimeInput. The number inputs are text boxes that keep the Value typed
' or set and show it with DisplayFormat; DateTimeInput is a DateTimePicker that starts empty and shows a short date.
Imports System.ComponentModel
Imports System.Globalization
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    ''' <summary>A combo box item: shows Text, carries Tag (the code puts a DataRow there).</summary>
    Public Class ComboItem
        Inherits Component
        Public Property Text As String = ""
        Public Property Tag As Object

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Enum eDateTimePickerFormat
        Custom = 8
    End Enum

    ''' <summary>What DoubleInput and IntegerInput share: the number typed or set, clamped, shown with DisplayFormat on leaving.</summary>
    Public MustInherit Class NumericInputBase
        Inherits TextBox
        Implements ISupportInitialize
        Private _value As Double
        Private _showing As Boolean
        Private _format As String = ""
        Protected Minimum As Double = Double.MinValue
        Protected Maximum As Double = Double.MaxValue
        Public Property AllowEmptyState As Boolean
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ShowUpDown As Boolean
        Public Event ValueChanged As EventHandler

        Protected Sub New()
            MyBase.Text = "0"
        End Sub

        Public Property DisplayFormat As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value
                ShowNumber(Number)
            End Set
        End Property

        Public Property IsInputReadOnly As Boolean
            Get
                Return [ReadOnly]
            End Get
            Set(value As Boolean)
                [ReadOnly] = value
            End Set
        End Property

        Protected ReadOnly Property Number As Double
            Get
                Return _value
            End Get
        End Property

        Protected Sub ShowNumber(v As Double)
            v = Math.Min(Math.Max(v, Minimum), Maximum)
            _showing = True
            Text = If(_format = "", v.ToString(CultureInfo.CurrentCulture), v.ToString(_format, CultureInfo.CurrentCulture))
            _showing = False
            SetNumber(v)
        End Sub

        Private Sub SetNumber(v As Double)
            If v = _value Then Return
            _value = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ' Typed text (not the shown one) is the new value.
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _showing Then Return
            Dim d As Double
            Double.TryParse(Text, NumberStyles.Any, CultureInfo.CurrentCulture, d)
            SetNumber(d)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            ShowNumber(Number)
            MyBase.OnLeave(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowNumber(Number)
        End Sub
    End Class

    Public Class DoubleInput
        Inherits NumericInputBase
        Public Property Increment As Double = 1

        Public Property Value As Double
            Get
                Return Number
            End Get
            Set(value As Double)
                ShowNumber(value)
            End Set
        End Property

        Public Property MinValue As Double
            Get
                Return Minimum
            End Get
            Set(value As Double)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Double
            Get
                Return Maximum
            End Get
            Set(value As Double)
                Maximum = value
            End Set
        End Property
    End Class

    Public Class IntegerInput
        Inherits NumericInputBase
        Public Property Increment As Integer = 1

        Public Property Value As Integer
            Get
                Return CInt(Math.Round(Number))
            End Get
            Set(value As Integer)
                ShowNumber(value)
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Math.Max(Minimum, Integer.MinValue))
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>
    ''' A DateTimePicker that shows a short date (or CustomFormat with Format = Custom) and is empty
    ''' (Text "") until a value is set or picked.
    ''' </summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Private _empty As Boolean = True
        Private _format As eDateTimePickerFormat
        Private _custom As String
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem

        Public Sub New()
            ShowFormat()
        End Sub

        Private Sub ShowFormat()
            If _empty Then
                MyBase.Format = DateTimePickerFormat.Custom
                MyBase.CustomFormat = " "
            ElseIf _format = eDateTimePickerFormat.Custom Then
                MyBase.Format = DateTimePickerFormat.Custom
                MyBase.CustomFormat = _custom
            Else
                MyBase.Format = DateTimePickerFormat.Short
            End If
        End Sub

        Private Sub Fill()
            If Not _empty Then Return
            _empty = False
            ShowFormat()
        End Sub

        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(value As eDateTimePickerFormat)
                _format = value
                ShowFormat()
            End Set
        End Property

        Public Shadows Property CustomFormat As String
            Get
                Return _custom
            End Get
            Set(value As String)
                _custom = value
                ShowFormat()
            End Set
        End Property

        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                Fill()
                MyBase.Value = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If _empty Then Return ""
                If _format = eDateTimePickerFormat.Custom AndAlso _custom <> "" Then Return MyBase.Value.ToString(_custom)
                Return MyBase.Value.ToShortDateString()
            End Get
            Set(value As String)
                If value = "" Then
                    _empty = True
                    ShowFormat()
                Else
                    Fill()
                    MyBase.Value = Date.Parse(value) ' as WinForms' own DateTimePicker reads it (Mono's wants the display format)
                End If
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            Fill()
            MyBase.OnValueChanged(e)
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            Fill()
            MyBase.OnCloseUp(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
