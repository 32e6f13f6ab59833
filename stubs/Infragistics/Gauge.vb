' Stand-in for the Infragistics control library: the digital gauge (Infragistics.Win.UltraWinGauge, Infragistics.UltraGauge.Resources).
Namespace Infragistics.UltraGauge.Resources

    Public Enum Measure
        Percent
        Pixels
    End Enum

    Public Class SolidFillBrushElement
        Public Property Color As Color
    End Class

    Public Class StrokeElement
    End Class

    ''' <summary>A segmented display of Text: the first of BrushElements frames it, the first of FontBrushElements colours the text.</summary>
    Public Class SegmentedDigitalGauge
        Public Property BoundsMeasure As Measure
        Public ReadOnly Property BrushElements As New List(Of SolidFillBrushElement)
        Public ReadOnly Property FontBrushElements As New List(Of SolidFillBrushElement)
        Public ReadOnly Property UnlitBrushElements As New List(Of SolidFillBrushElement)
        Public Property Digits As Integer
        Public Property StrokeElement As StrokeElement
        Public Property Text As String = ""
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGauge

    ''' <summary>A control drawing each of its Gauges: the gauge's Text in a dark box, in the gauge's font colour.</summary>
    Public Class UltraGauge
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Gauges As New List(Of Global.Infragistics.UltraGauge.Resources.SegmentedDigitalGauge)

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim box As New Rectangle(2, 2, Width - 5, Height - 5)
            If box.Width <= 0 OrElse box.Height <= 0 Then Return
            ' Each gauge is drawn over the same box, so only the last one stays visible. Digits,
            ' UnlitBrushElements, StrokeElement and BoundsMeasure are held but never read here,
            ' unlike Infragistics, which draws segmented digits.
            For Each gauge In Gauges
                Dim frame = If(gauge.BrushElements.Count > 0, gauge.BrushElements(0).Color, Color.DimGray)
                Dim lit = If(gauge.FontBrushElements.Count > 0, gauge.FontBrushElements(0).Color, Color.Lime)
                e.Graphics.FillRectangle(Brushes.Black, box)
                Using p As New Pen(frame, 3), f As New Font(FontFamily.GenericMonospace, Math.Max(6, box.Height * 0.5F), FontStyle.Bold, GraphicsUnit.Pixel)
                    e.Graphics.DrawRectangle(p, box)
                    TextRenderer.DrawText(e.Graphics, gauge.Text, f, Rectangle.Inflate(box, -6, 0), lit, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                End Using
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

End Namespace
