' Stand-in for the parts of NI Measurement Studio (NationalInstruments.UI and
' NationalInstruments.UI.WindowsForms) that the program uses: NumericEdit, Led and Switch.
Imports System.ComponentModel
Imports System.Globalization

Namespace NationalInstruments.UI

    Public Class Range
        Public ReadOnly Minimum, Maximum As Double

        Public Sub New(ByVal min As Double, ByVal max As Double)
            Minimum = min
            Maximum = max
        End Sub
    End Class

    Public Enum NumericCoercionMode
        None
        ToInterval
    End Enum

    Public Enum NumericOutOfRangeMode
        CoerceToRange
    End Enum

    Public Enum LedStyle
        Square3D
    End Enum

    Public Enum SwitchStyle
        PushButton
        VerticalSlide
    End Enum

    ''' <summary>Fixed decimals, no thousands separators.</summary>
    Public Class NumericFormatMode
        Private iDecimals As Integer

        Public Shared Function CreateSimpleDoubleMode(ByVal decimals As Integer) As NumericFormatMode
            Return New NumericFormatMode With {.iDecimals = decimals}
        End Function

        Friend Function Format(ByVal value As Double) As String
            Return value.ToString("F" & iDecimals, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class ActionEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterChangeNumericValueEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace NationalInstruments.UI.WindowsForms

    ''' <summary>
    ''' A number box with up/down buttons. Value is coerced to the nearest step of
    ''' CoercionInterval (ToInterval) and into Range; AfterChangeValue is raised when the coerced
    ''' value differs from the old one, except between BeginInit and EndInit (the designer's own
    ''' settings). Typed text is taken on Enter or on leaving the box; text that is not a number
    ''' reverts.
    ''' </summary>
    Public Class NumericEdit
        Inherits UpDownBase
        Implements ISupportInitialize

        Private dValue As Double
        Private oRange As New Range(Double.MinValue, Double.MaxValue)
        Private dInterval As Double = 1
        Private oFormat As NumericFormatMode = NumericFormatMode.CreateSimpleDoubleMode(2)
        Private bInitializing As Boolean
        Public CoercionMode As NumericCoercionMode = NumericCoercionMode.None
        Public OutOfRangeMode As NumericOutOfRangeMode = NumericOutOfRangeMode.CoerceToRange

        Public Event AfterChangeValue(ByVal sender As Object, ByVal e As AfterChangeNumericValueEventArgs)
        Public Event UpButtonClicked(ByVal sender As Object, ByVal e As EventArgs)
        Public Event DownButtonClicked(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            ' Mono docks the text box before the spinner, which then covers the end of the text;
            ' in front, the box docks last, beside the spinner.
            For Each oChild As Control In Controls
                If TypeOf oChild Is TextBox Then oChild.BringToFront()
            Next
            UpdateEditText()
        End Sub

        Public Property Value As Double
            Get
                Return dValue
            End Get
            Set(ByVal value As Double)
                ' A poll that sets the value the box already has leaves what the user is typing.
                If UserEdit And Coerce(value) = dValue Then Return
                SetValue(value)
            End Set
        End Property

        ''' <summary>
        ''' A new range coerces the current value into it without AfterChangeValue: the dialogs
        ''' assign the PSU's range before they read its value, and must not send the edge back.
        ''' </summary>
        Public Property Range As Range
            Get
                Return oRange
            End Get
            Set(ByVal value As Range)
                oRange = value
                dValue = Coerce(dValue)
                UpdateEditText()
            End Set
        End Property

        Public Property CoercionInterval As Double
            Get
                Return dInterval
            End Get
            Set(ByVal value As Double)
                dInterval = value
                UpdateEditText()
            End Set
        End Property

        Public Property FormatMode As NumericFormatMode
            Get
                Return oFormat
            End Get
            Set(ByVal value As NumericFormatMode)
                oFormat = value
                UpdateEditText()
            End Set
        End Property

        ' Decimal arithmetic keeps 99.4 at steps of 0.001 as 99.4, not 99.40000000000001.
        Private Function Coerce(ByVal dNew As Double) As Double
            If CoercionMode = NumericCoercionMode.ToInterval Then
                dNew = CDbl(Math.Round(CDec(dNew) / CDec(dInterval), MidpointRounding.AwayFromZero) * CDec(dInterval))
            End If
            Return Math.Min(Math.Max(dNew, oRange.Minimum), oRange.Maximum)
        End Function

        Private Sub SetValue(ByVal dNew As Double)
            Dim dOld As Double = dValue
            dValue = Coerce(dNew)
            UpdateEditText()
            If dValue <> dOld And Not bInitializing Then
                RaiseEvent AfterChangeValue(Me, New AfterChangeNumericValueEventArgs)
            End If
        End Sub

        Protected Overrides Sub UpdateEditText()
            ' Cleared first: Mono's UpDownBase validates again while Text is set.
            UserEdit = False
            Dim sShown As String = oFormat.Format(dValue)
            ' Leaves the caret where it is when a poll sets the same value.
            If Text = sShown Then Return
            ChangingText = True
            Text = sShown
            ChangingText = False
        End Sub

        Protected Overrides Sub ValidateEditText()
            Dim dTyped As Double
            UserEdit = False
            If Double.TryParse(Text, NumberStyles.Float, CultureInfo.CurrentCulture, dTyped) Then
                SetValue(dTyped)
            Else
                UpdateEditText()
            End If
        End Sub

        Public Overrides Sub UpButton()
            If UserEdit Then ValidateEditText()
            SetValue(dValue + If(CoercionMode = NumericCoercionMode.ToInterval, dInterval, 1))
            RaiseEvent UpButtonClicked(Me, EventArgs.Empty)
        End Sub

        Public Overrides Sub DownButton()
            If UserEdit Then ValidateEditText()
            SetValue(dValue - If(CoercionMode = NumericCoercionMode.ToInterval, dInterval, 1))
            RaiseEvent DownButtonClicked(Me, EventArgs.Empty)
        End Sub

        ' Mono's UpDownBase takes typed text on Enter only; leaving the box takes it too.
        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            If UserEdit Then ValidateEditText()
            MyBase.OnLostFocus(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInitializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            bInitializing = False
        End Sub
    End Class

    ''' <summary>What Led and Switch share: a Boolean shown in OnColor or OffColor.</summary>
    Public MustInherit Class OnOffControl
        Inherits Control
        Implements ISupportInitialize

        Protected bValue As Boolean
        Protected cOn As Color = Color.Lime
        Protected cOff As Color = Color.DarkGreen
        Protected bInitializing As Boolean

        Public Property OnColor As Color
            Get
                Return cOn
            End Get
            Set(ByVal value As Color)
                cOn = value
                Invalidate()
            End Set
        End Property

        Public Property OffColor As Color
            Get
                Return cOff
            End Get
            Set(ByVal value As Color)
                cOff = value
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInitializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            bInitializing = False
        End Sub
    End Class

    ''' <summary>A square lamp in OnColor when Value is True, OffColor when False.</summary>
    Public Class Led
        Inherits OnOffControl

        Public LedStyle As LedStyle = LedStyle.Square3D

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public Property Value As Boolean
            Get
                Return bValue
            End Get
            Set(ByVal value As Boolean)
                bValue = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using oBrush As New SolidBrush(If(bValue, cOn, cOff))
                e.Graphics.FillRectangle(oBrush, ClientRectangle)
            End Using
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
        End Sub

    End Class

    ''' <summary>
    ''' A Boolean switch that a click toggles. StateChanged is raised on every change of Value, by
    ''' a click or by code, except between BeginInit and EndInit.
    ''' </summary>
    Public Class Switch
        Inherits OnOffControl

        Private oStyle As SwitchStyle = SwitchStyle.VerticalSlide

        Public Event StateChanged(ByVal sender As Object, ByVal e As ActionEventArgs)

        Public Sub New()
            ' Every click toggles, two quick ones too.
            SetStyle(ControlStyles.StandardDoubleClick, False)
        End Sub

        Public Property Value As Boolean
            Get
                Return bValue
            End Get
            Set(ByVal value As Boolean)
                If value = bValue Then Return
                bValue = value
                Invalidate()
                If Not bInitializing Then RaiseEvent StateChanged(Me, New ActionEventArgs)
            End Set
        End Property

        Public Property SwitchStyle As SwitchStyle
            Get
                Return oStyle
            End Get
            Set(ByVal value As SwitchStyle)
                oStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Value = Not bValue
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        ''' <summary>
        ''' PushButton: a button in the lamp colour, pressed in when on. VerticalSlide: a slot
        ''' with the thumb at the top when on, at the bottom when off. Washed out when disabled.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            Dim cFill As Color = If(bValue, cOn, cOff)
            If Not Enabled Then cFill = Color.FromArgb((cFill.R + 160) \ 2, (cFill.G + 160) \ 2, (cFill.B + 160) \ 2)
            Using oBrush As New SolidBrush(cFill)
                If oStyle = SwitchStyle.PushButton Then
                    r.Inflate(-3, -3)
                    e.Graphics.FillRectangle(oBrush, r)
                    ControlPaint.DrawBorder3D(e.Graphics, r, If(bValue, Border3DStyle.Sunken, Border3DStyle.Raised))
                Else
                    Dim oSlot As New Rectangle(r.Width * 5 \ 12, 4, r.Width \ 6, r.Height - 8)
                    e.Graphics.FillRectangle(Brushes.Black, oSlot)
                    ControlPaint.DrawBorder3D(e.Graphics, oSlot, Border3DStyle.Sunken)
                    Dim oThumb As New Rectangle(r.Width \ 5, If(bValue, 2, r.Height * 7 \ 10 - 2), r.Width * 3 \ 5, r.Height * 3 \ 10)
                    e.Graphics.FillRectangle(oBrush, oThumb)
                    ControlPaint.DrawBorder3D(e.Graphics, oThumb, Border3DStyle.Raised)
                End If
            End Using
        End Sub

    End Class

End Namespace
