' Stand-in for the parts of NI Measurement Studio (NationalInstruments.UI and
' NationalInstruments.UI.WindowsForms) that the program uses: NumericEdit, Led and Switch.

Imports System.ComponentModel
Imports System.Globalization

Namespace NationalInstruments.UI

    ''' <summary>A closed interval. A minimum above the maximum is swapped rather than refused.</summary>
    Public Class Range
        Private ReadOnly _min As Double, _max As Double

        Public Sub New(minimum As Double, maximum As Double)
            _min = Math.Min(minimum, maximum)
            _max = Math.Max(minimum, maximum)
        End Sub

        Public ReadOnly Property Minimum As Double
            Get
                Return _min
            End Get
        End Property

        Public ReadOnly Property Maximum As Double
            Get
                Return _max
            End Get
        End Property

        Public Function Contains(value As Double) As Boolean
            Return value >= _min AndAlso value <= _max
        End Function

        Public Overrides Function ToString() As String
            Return String.Format(CultureInfo.CurrentCulture, "{0}, {1}", _min, _max)
        End Function
    End Class

    Public Enum NumericCoercionMode
        None
        ToInterval
    End Enum

    Public Enum NumericOutOfRangeMode
        ThrowException
        CoerceToRange
    End Enum

    Public Enum LedStyle
        Round
        Round3D
        Square
        Square3D
    End Enum

    Public Enum SwitchStyle
        PushButton
        VerticalSlide
    End Enum

    ''' <summary>Fixed-point display with a set number of decimals and no thousands separators.</summary>
    Public Class NumericFormatMode
        Private ReadOnly _decimals As Integer

        Private Sub New(decimalDigits As Integer)
            If decimalDigits < 0 Then Throw New ArgumentOutOfRangeException(NameOf(decimalDigits))
            _decimals = decimalDigits
        End Sub

        Public Shared Function CreateSimpleDoubleMode(decimalDigits As Integer) As NumericFormatMode
            Return New NumericFormatMode(decimalDigits)
        End Function

        Public ReadOnly Property DecimalDigits As Integer
            Get
                Return _decimals
            End Get
        End Property

        Public Function FormatDouble(value As Double) As String
            Return value.ToString("F" & _decimals.ToString(CultureInfo.InvariantCulture), CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class ActionEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterChangeNumericValueEventArgs
        Inherits EventArgs
        Private ReadOnly _old As Double, _new As Double

        Public Sub New(oldValue As Double, newValue As Double)
            _old = oldValue
            _new = newValue
        End Sub

        Public ReadOnly Property OldValue As Double
            Get
                Return _old
            End Get
        End Property

        Public ReadOnly Property NewValue As Double
            Get
                Return _new
            End Get
        End Property
    End Class

End Namespace

Namespace NationalInstruments.UI.WindowsForms

    ''' <summary>
    ''' A number box with up/down buttons. Value is coerced to CoercionInterval (ToInterval) and then
    ''' into Range; AfterChangeValue is raised only when the coerced value differs from the old one,
    ''' and never between BeginInit and EndInit. Typed text is taken on Enter or on leaving the box;
    ''' text that is not a number reverts to the current value.
    ''' </summary>
    <DefaultEvent("AfterChangeValue")>
    Public Class NumericEdit
        Inherits UpDownBase
        Implements ISupportInitialize

        Private _value As Double
        Private _range As New Range(Double.MinValue, Double.MaxValue)
        Private _coercionMode As NumericCoercionMode = NumericCoercionMode.None
        Private _interval As Double = 1
        Private _format As NumericFormatMode = NumericFormatMode.CreateSimpleDoubleMode(2)
        Private _outOfRangeMode As NumericOutOfRangeMode = NumericOutOfRangeMode.CoerceToRange
        Private _initializing As Boolean

        Public Event AfterChangeValue As EventHandler(Of AfterChangeNumericValueEventArgs)
        Public Event UpButtonClicked As EventHandler
        Public Event DownButtonClicked As EventHandler

        Public Sub New()
            ' Mono docks the Fill text box before the spinner, so the spinner covers the end of the
            ' text; bringing the box to the front makes it dock last, beside the spinner.
            For Each c As Control In Controls
                If TypeOf c Is TextBox Then c.BringToFront()
            Next
            UpdateEditText()
        End Sub

        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(value As Double)
                If _outOfRangeMode = NumericOutOfRangeMode.ThrowException AndAlso Not _range.Contains(value) Then
                    Throw New ArgumentOutOfRangeException(NameOf(value))
                End If
                ' Code that re-asserts the current value (the main form polls the device) must not
                ' wipe out what the user is typing.
                If UserEdit AndAlso Not Double.IsNaN(value) AndAlso Coerce(value) = _value Then Return
                SetValue(value)
            End Set
        End Property

        Public Property Range As Range
            Get
                Return _range
            End Get
            Set(value As Range)
                If value Is Nothing Then Throw New ArgumentNullException(NameOf(value))
                _range = value
                SetValue(_value)
            End Set
        End Property

        Public Property CoercionMode As NumericCoercionMode
            Get
                Return _coercionMode
            End Get
            Set(value As NumericCoercionMode)
                _coercionMode = value
                UpdateEditText()
            End Set
        End Property

        Public Property CoercionInterval As Double
            Get
                Return _interval
            End Get
            Set(value As Double)
                If Not (value > 0) OrElse Double.IsInfinity(value) Then Throw New ArgumentOutOfRangeException(NameOf(value))
                _interval = value
                UpdateEditText()
            End Set
        End Property

        Public Property FormatMode As NumericFormatMode
            Get
                Return _format
            End Get
            Set(value As NumericFormatMode)
                If value Is Nothing Then Throw New ArgumentNullException(NameOf(value))
                _format = value
                UpdateEditText()
            End Set
        End Property

        Public Property OutOfRangeMode As NumericOutOfRangeMode
            Get
                Return _outOfRangeMode
            End Get
            Set(value As NumericOutOfRangeMode)
                _outOfRangeMode = value
            End Set
        End Property

        Private ReadOnly Property StepSize As Double
            Get
                Return If(_coercionMode = NumericCoercionMode.ToInterval, _interval, 1.0)
            End Get
        End Property

        Private Function Coerce(v As Double) As Double
            If _coercionMode = NumericCoercionMode.ToInterval Then v = ToInterval(v, _interval)
            Return Math.Min(Math.Max(v, _range.Minimum), _range.Maximum)
        End Function

        ' Decimal arithmetic keeps 99.4 at 0.001 steps as 99.4 rather than 99.40000000000001.
        Private Shared Function ToInterval(v As Double, interval As Double) As Double
            Try
                Dim d = CDec(interval)
                If d <> 0D Then Return CDbl(Math.Round(CDec(v) / d, MidpointRounding.AwayFromZero) * d)
            Catch ex As OverflowException
            End Try
            Return Math.Round(v / interval, MidpointRounding.AwayFromZero) * interval
        End Function

        Private Sub SetValue(v As Double)
            If Double.IsNaN(v) Then
                UpdateEditText()
                Return
            End If
            Dim old = _value
            _value = Coerce(v)
            UpdateEditText()
            If _value <> old AndAlso Not _initializing Then
                RaiseEvent AfterChangeValue(Me, New AfterChangeNumericValueEventArgs(old, _value))
            End If
        End Sub

        Protected Overrides Sub UpdateEditText()
            ' UserEdit is cleared first: Mono's UpDownBase.Text setter re-validates while it is set.
            UserEdit = False
            Dim shown = _format.FormatDouble(_value)
            If Text = shown Then Return ' keeps the caret and selection when a poll re-sets the same value
            ChangingText = True
            Text = shown
            ChangingText = False
        End Sub

        Protected Overrides Sub ValidateEditText()
            UserEdit = False
            Dim typed As Double
            If Double.TryParse(Text, NumberStyles.Float, CultureInfo.CurrentCulture, typed) AndAlso
               Not Double.IsInfinity(typed) AndAlso
               (_outOfRangeMode = NumericOutOfRangeMode.CoerceToRange OrElse _range.Contains(typed)) Then
                SetValue(typed)
            Else
                UpdateEditText()
            End If
        End Sub

        Public Overrides Sub UpButton()
            If UserEdit Then ValidateEditText()
            SetValue(_value + StepSize)
            RaiseEvent UpButtonClicked(Me, EventArgs.Empty)
        End Sub

        Public Overrides Sub DownButton()
            If UserEdit Then ValidateEditText()
            SetValue(_value - StepSize)
            RaiseEvent DownButtonClicked(Me, EventArgs.Empty)
        End Sub

        ' Mono's UpDownBase does not validate when its text box loses focus; the box forwards
        ' LostFocus here, so the typed text is taken on leaving.
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            If UserEdit Then ValidateEditText()
            MyBase.OnLostFocus(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            _value = Coerce(_value)
            UpdateEditText()
        End Sub
    End Class

    ''' <summary>A lamp filled with OnColor when Value is True, OffColor when False.</summary>
    Public Class Led
        Inherits Control
        Implements ISupportInitialize

        Private _value As Boolean
        Private _style As LedStyle = LedStyle.Round3D
        Private _onColor As Color = Color.Lime
        Private _offColor As Color = Color.DarkGreen

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(40, 40)
            End Get
        End Property

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                If value = _value Then Return
                _value = value
                Invalidate()
            End Set
        End Property

        Public Property LedStyle As LedStyle
            Get
                Return _style
            End Get
            Set(value As LedStyle)
                _style = value
                Invalidate()
            End Set
        End Property

        Public Property OnColor As Color
            Get
                Return _onColor
            End Get
            Set(value As Color)
                _onColor = value
                Invalidate()
            End Set
        End Property

        Public Property OffColor As Color
            Get
                Return _offColor
            End Get
            Set(value As Color)
                _offColor = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            If r.Width < 4 OrElse r.Height < 4 Then Return
            Dim g = e.Graphics
            Using b As New SolidBrush(If(_value, _onColor, _offColor))
                Select Case _style
                    Case LedStyle.Square, LedStyle.Square3D
                        g.FillRectangle(b, r)
                        If _style = LedStyle.Square3D Then
                            ControlPaint.DrawBorder3D(g, r, Border3DStyle.Sunken)
                        Else
                            g.DrawRectangle(Pens.Black, r.X, r.Y, r.Width - 1, r.Height - 1)
                        End If
                    Case Else
                        Dim side = Math.Min(r.Width, r.Height) - 2
                        Dim c As New Rectangle(r.X + (r.Width - side) \ 2, r.Y + (r.Height - side) \ 2, side, side)
                        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                        g.FillEllipse(b, c)
                        Using p As New Pen(If(_style = LedStyle.Round3D, Color.DimGray, Color.Black), If(_style = LedStyle.Round3D, 2.0F, 1.0F))
                            g.DrawEllipse(p, c)
                        End Using
                End Select
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' A Boolean switch toggled by a click or the space bar. StateChanged is raised on every change
    ''' of Value, by the user or by code, but not between BeginInit and EndInit.
    ''' </summary>
    <DefaultEvent("StateChanged")>
    Public Class Switch
        Inherits Control
        Implements ISupportInitialize

        Private _value As Boolean
        Private _style As SwitchStyle = SwitchStyle.VerticalSlide
        Private _onColor As Color = Color.Lime
        Private _offColor As Color = Color.DarkGreen
        Private _initializing As Boolean

        Public Event StateChanged As EventHandler(Of ActionEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            ' Every click toggles, even two in quick succession.
            SetStyle(ControlStyles.StandardDoubleClick, False)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(50, 80)
            End Get
        End Property

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                If value = _value Then Return
                _value = value
                Invalidate()
                If Not _initializing Then RaiseEvent StateChanged(Me, New ActionEventArgs())
            End Set
        End Property

        Public Property SwitchStyle As SwitchStyle
            Get
                Return _style
            End Get
            Set(value As SwitchStyle)
                _style = value
                Invalidate()
            End Set
        End Property

        Public Property OnColor As Color
            Get
                Return _onColor
            End Get
            Set(value As Color)
                _onColor = value
                Invalidate()
            End Set
        End Property

        Public Property OffColor As Color
            Get
                Return _offColor
            End Get
            Set(value As Color)
                _offColor = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Value = Not _value
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Space AndAlso Not e.Handled Then Value = Not _value
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            If r.Width < 8 OrElse r.Height < 8 Then Return
            Dim g = e.Graphics
            Dim fill = If(_value, _onColor, _offColor)
            ' Disabled: the lamp colour is washed halfway towards grey.
            If Not Enabled Then fill = Color.FromArgb((fill.R + 160) \ 2, (fill.G + 160) \ 2, (fill.B + 160) \ 2)
            Using b As New SolidBrush(fill)
                If _style = SwitchStyle.PushButton Then
                    Dim btn = Rectangle.Inflate(r, -3, -3)
                    g.FillRectangle(b, btn)
                    ControlPaint.DrawBorder3D(g, btn, If(_value, Border3DStyle.Sunken, Border3DStyle.Raised))
                Else
                    Dim slotW = Math.Max(4, r.Width \ 6)
                    Dim slot As New Rectangle(r.X + (r.Width - slotW) \ 2, r.Y + 4, slotW, r.Height - 8)
                    g.FillRectangle(Brushes.Black, slot)
                    ControlPaint.DrawBorder3D(g, slot, Border3DStyle.Sunken)
                    Dim thumbW = Math.Max(slotW + 6, r.Width * 3 \ 5)
                    Dim thumbH = Math.Max(6, r.Height * 3 \ 10)
                    Dim thumbY = If(_value, r.Y + 2, r.Bottom - thumbH - 2)
                    Dim thumb As New Rectangle(r.X + (r.Width - thumbW) \ 2, thumbY, thumbW, thumbH)
                    g.FillRectangle(b, thumb)
                    ControlPaint.DrawBorder3D(g, thumb, Border3DStyle.Raised)
                End If
            End Using
            If Focused AndAlso ShowFocusCues Then ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(r, -1, -1))
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Invalidate()
        End Sub
    End Class

End Namespace
