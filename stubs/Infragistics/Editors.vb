' Stand-in for the Infragistics control library: the editors of Infragistics.Win.UltraWinEditors (text, numeric, date).
Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer]
        [Double]
    End Enum

    ''' <summary>
    ''' What the text-box editors share: the Appearance (disabled colours painted over the box), the grey
    ''' NullText shown while the box is empty and not being edited, ValueChanged on every text change and
    ''' BeforeExitEditMode when the focus leaves.
    ''' </summary>
    Public MustInherit Class EditorTextBox
        Inherits TextBox
        Implements ISupportInitialize

        Private _appearance As New Appearance, _nullAppearance As New Appearance, _nullText As String = ""

        Public Event ValueChanged As EventHandler
        Public Event BeforeExitEditMode(sender As Object, e As BeforeExitEditModeEventArgs)

        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property UseOsThemes As DefaultableBoolean

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = Adopta(Me, value)
            End Set
        End Property

        Public Property NullTextAppearance As Appearance
            Get
                Return _nullAppearance
            End Get
            Set(value As Appearance)
                _nullAppearance = If(value, New Appearance)
                Invalidate()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = If(value, "")
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            Dim args As New BeforeExitEditModeEventArgs
            RaiseEvent BeforeExitEditMode(Me, args)
            e.Cancel = e.Cancel OrElse args.Cancel
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyColors(Me, _appearance)
            LeaveIfDisabled(Me)
            Invalidate()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg <> &HF Then Return ' WM_PAINT
            Dim flags = TextFormatFlags.TextBoxControl Or TextFormatFlags.NoPrefix Or
                If(Multiline, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine Or TextFormatFlags.VerticalCenter) Or
                If(TextAlign = HorizontalAlignment.Right, TextFormatFlags.Right, If(TextAlign = HorizontalAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
            PaintOver(Me, MyBase.Text, _nullText, _appearance, _nullAppearance, ClientRectangle, flags)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ''' <summary>A text box whose Value is its Text (Nothing or DBNull set it to "").</summary>
    Public Class UltraTextEditor
        Inherits EditorTextBox

        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A text box for a number: Value is the Integer or Double it holds, or DBNull.Value while it is empty
    ''' (Text is then ""). Text and Value take a number or a string; what is not a number leaves it empty.
    ''' </summary>
    Public Class UltraNumericEditor
        Inherits EditorTextBox

        Public Property NumericType As NumericType = NumericType.Integer
        Public Property MinValue As Object
        Public Property MaskInput As String

        Public Property Value As Object
            Get
                Dim d As Double
                If Not ToNumber(MyBase.Text, d) Then Return DBNull.Value
                If NumericType = NumericType.Double Then Return d
                Return If(Math.Abs(d) <= Integer.MaxValue, CObj(CInt(d)), DBNull.Value)
            End Get
            Set(value As Object)
                MyBase.Text = Shown(value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Shown(value)
            End Set
        End Property

        ''' <summary>The text that shows a value: the number in the current culture, or "".</summary>
        Private Function Shown(value As Object) As String
            Dim d As Double
            If Not ToNumber(value, d) Then Return ""
            Return If(NumericType = NumericType.Double, d.ToString(), CInt(d).ToString())
        End Function

        ''' <summary>Reads a number from a number or a string (invariant form first, then the current culture's).</summary>
        Private Shared Function ToNumber(value As Object, ByRef d As Double) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If TypeOf value Is String OrElse TypeOf value Is Char Then
                Dim s = value.ToString().Trim()
                If Not (Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) OrElse
                        Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, d)) Then Return False
            ElseIf IsNumeric(value) Then
                d = Convert.ToDouble(value)
            Else
                Return False
            End If
            Return Not Double.IsNaN(d) AndAlso Not Double.IsInfinity(d)
        End Function

        ''' <summary>Lets through digits, the sign (unless MinValue is not negative) and, for Double, the decimal separator.</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Dim c = e.KeyChar
            Dim ok = Char.IsControl(c) OrElse Char.IsDigit(c) OrElse
                (c = "-"c AndAlso Not (IsNumeric(MinValue) AndAlso CDbl(MinValue) >= 0)) OrElse
                (NumericType = NumericType.Double AndAlso (c = "."c OrElse CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.Contains(c)))
            If Not ok Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>When editing ends, the text is shown again as the number it holds ("" if none).</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            Dim t = Shown(MyBase.Text)
            If t <> MyBase.Text Then MyBase.Text = t
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>
    ''' A date picker whose Value is a Date or DBNull.Value (shown blank, with the grey NullText). Value takes
    ''' a Date or a date string; MinDate bounds what the user picks, never what code sets.
    ''' </summary>
    Public Class UltraDateTimeEditor
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private Shared ReadOnly Formats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF"}
        Private _empty As Boolean = True, _setting As Boolean, _min As Date = DateTimePicker.MinimumDateTime
        Private _appearance As New Appearance, _nullAppearance As New Appearance, _nullText As String = ""

        Public Sub New()
            MyBase.Format = DateTimePickerFormat.Custom
            CustomFormat = " "
        End Sub

        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property MaskInput As String
        Public Property [ReadOnly] As Boolean

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = Adopta(Me, value)
            End Set
        End Property

        Public Property NullTextAppearance As Appearance
            Get
                Return _nullAppearance
            End Get
            Set(value As Appearance)
                _nullAppearance = If(value, New Appearance)
                Invalidate()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Shadows Property Value As Object
            Get
                Return If(_empty, DBNull.Value, CObj(MyBase.Value))
            End Get
            Set(value As Object)
                Dim old = Me.Value, d As Date, ok = ToDate(value, d)
                _setting = True
                Try
                    If ok Then
                        MyBase.MinDate = If(d < _min, d, _min)
                        MyBase.Value = d
                    End If
                    SetEmpty(Not ok)
                Finally
                    _setting = False
                End Try
                If Not Equals(old, Me.Value) Then MyBase.OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The date held (the last one, while empty); setting it sets Value.</summary>
        Public Property DateTime As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property

        Public Shadows Property MinDate As Date
            Get
                Return _min
            End Get
            Set(value As Date)
                _min = If(value < DateTimePicker.MinimumDateTime, DateTimePicker.MinimumDateTime, value)
                _setting = True
                Try
                    MyBase.MinDate = If(MyBase.Value < _min, MyBase.Value, _min)
                Finally
                    _setting = False
                End Try
            End Set
        End Property

        Private Shared Function ToDate(value As Object, ByRef d As Date) As Boolean
            If TypeOf value Is Date Then
                d = CDate(value)
            ElseIf value Is Nothing OrElse IsDBNull(value) OrElse Not (
                    Date.TryParseExact(value.ToString().Trim(), Formats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse
                    Date.TryParse(value.ToString(), CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse
                    Date.TryParse(value.ToString(), CultureInfo.InvariantCulture, DateTimeStyles.None, d)) Then
                Return False
            End If
            Return d >= DateTimePicker.MinimumDateTime AndAlso d <= DateTimePicker.MaximumDateTime
        End Function

        Private Sub SetEmpty(empty As Boolean)
            _empty = empty
            CustomFormat = If(empty, " ", ShownFormat())
            Invalidate()
        End Sub

        ''' <summary>Date and time, with a two-digit year when the four-digit one does not fit the box.</summary>
        Private Function ShownFormat() As String
            Dim widest = New Date(2000, 12, 28, 23, 59, 0).ToString("dd/MM/yyyy HH:mm")
            Return If(TextRenderer.MeasureText(widest, Font).Width <= Width - 24, "dd/MM/yyyy HH:mm", "dd/MM/yy HH:mm")
        End Function

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If Not _empty Then CustomFormat = ShownFormat()
        End Sub

        ''' <summary>A date the user picks (or the picker closing) fills an empty editor.</summary>
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If _setting Then Return
            If _empty Then SetEmpty(False)
            MyBase.OnValueChanged(e)
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            MyBase.OnCloseUp(e)
            If _empty Then SetEmpty(False) : MyBase.OnValueChanged(e)
        End Sub

        ''' <summary>Delete or Backspace empties the editor; a digit or an arrow fills an empty one.</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) AndAlso Not [ReadOnly] Then
                Value = Nothing
                e.Handled = True
            ElseIf _empty AndAlso (Char.IsDigit(ChrW(e.KeyValue)) OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                SetEmpty(False)
                MyBase.OnValueChanged(e)
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyColors(Me, _appearance)
            LeaveIfDisabled(Me)
            Invalidate()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg <> &HF Then Return ' WM_PAINT: the text area, left of the drop-down button
            PaintOver(Me, If(_empty, "", MyBase.Text), _nullText, _appearance, _nullAppearance,
                      New Rectangle(2, 2, Math.Max(0, Width - 22), Math.Max(0, Height - 4)),
                      TextFormatFlags.SingleLine Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

End Namespace
