' Stand-in for the Infragistics control library: label, button, group box and the two components (Infragistics.Win.Misc, Infragistics.Win.UltraWinToolTip).
Namespace Infragistics.Win.Misc

    Public Enum GroupBoxViewStyle
        [Default]
        Office2003
        Office2007
        VisualStudio2005
        XP
    End Enum

    ''' <summary>A label showing its Appearance (colours, image; the disabled fore colour while disabled).</summary>
    Public Class UltraLabel
        Inherits Label
        Implements ISupportInitialize

        Private _appearance As New Appearance

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = Adopta(Me, value)
                Image = _appearance.Image
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyColors(Me, _appearance)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Enabled OrElse _appearance.ForeColorDisabled.IsEmpty Then
                MyBase.OnPaint(e)
            Else
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, _appearance.ForeColorDisabled, TextFormatFlags.WordBreak Or TextFormatFlags.NoPrefix)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ''' <summary>
    ''' A button showing its Appearance; Appearance.Image is drawn centred, shrunk to fit. It draws its own
    ''' text, centred on the whole button (Mono drops the text of a button lower than about 24 pixels).
    ''' </summary>
    Public Class UltraButton
        Inherits Button
        Implements ISupportInitialize

        Private _appearance As New Appearance, _painting As Boolean

        ''' <summary>The caption; it reads "" only while the base button paints, so that the text is drawn once, here.</summary>
        Public Overrides Property Text As String
            Get
                Return If(_painting, "", MyBase.Text)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Public Property ButtonStyle As UIElementButtonStyle

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = Adopta(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyColors(Me, _appearance)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            _painting = True
            Try
                MyBase.OnPaint(e)
            Finally
                _painting = False
            End Try
            Dim img = _appearance.Image
            Dim scale = If(img Is Nothing, 0, Math.Min(1.0F, Math.Min((Width - 6.0F) / img.Width, (Height - 6.0F) / img.Height)))
            If scale > 0 Then
                Dim w = CInt(img.Width * scale), h = CInt(img.Height * scale)
                e.Graphics.DrawImage(img, (Width - w) \ 2, (Height - h) \ 2, w, h)
            End If
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ''' <summary>A group box with a caption (Text) and child controls; ViewStyle is held.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private _appearance As New Appearance

        Public Property ViewStyle As GroupBoxViewStyle

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = Adopta(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyColors(Me, _appearance)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ''' <summary>A component that holds the control whose children it would lay out; it arranges nothing.</summary>
    Public Class UltraFlowLayoutManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ContainerControl As Control

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinToolTip

    ''' <summary>A component that holds the control it serves tool tips for; no tool tips are set on it.</summary>
    Public Class UltraToolTipManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ContainingControl As Control

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

End Namespace
