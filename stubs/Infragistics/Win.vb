' Stand-in for the Infragistics control library: the shared look (Appearance), the enums and the edit event of Infragistics.Win.
Namespace Infragistics.Win

    ''' <summary>Look of a control or part. Controls apply BackColor, ForeColor, Image and the disabled colours; the rest is held.</summary>
    Public Class Appearance
        Public Property AlphaLevel As Short
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorAlpha As Alpha
        Public Property BackColorDisabled As Color
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3DBase As Color
        Public Property ForeColor As Color
        Public Property ForeColorDisabled As Color
        Public Property Image As Image
        Public Property ImageBackground As Image
        Public Property TextHAlignAsString As String
        Public Property TextTrimming As TextTrimming
    End Class

    ''' <summary>Raised when an editor is about to leave edit mode; Cancel keeps the focus in it.</summary>
    Public Class BeforeExitEditModeEventArgs
        Inherits CancelEventArgs
    End Class

    Public Enum Alpha
        [Default]
        Opaque
        Transparent
        UseAlphaLevel
    End Enum

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
        Standard
        Office2003
        Office2007
        VisualStudio2005
        WindowsVista
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
        Dashed
        Inset
        Raised
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Flat
        Button
        Button3D
        WindowsVistaButton
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Horizontal
        Vertical
        ForwardDiagonal
        BackwardDiagonal
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
        Client
        Container
        Form
    End Enum

    Public Enum HeaderStyle
        [Default]
        Standard
        WindowsXPCommand
        XPThemed
        WindowsVista
    End Enum

    Public Enum TextTrimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    ''' <summary>What the controls share to show an Appearance.</summary>
    Friend Module Look

        ''' <summary>The first colour that is set, or Color.Empty.</summary>
        Friend Function Pick(ParamArray colors() As Color) As Color
            For Each c In colors
                If Not c.IsEmpty Then Return c
            Next
            Return Color.Empty
        End Function

        ''' <summary>The appearance a control is given (a new one for Nothing), its colours applied at once.</summary>
        Friend Function Adopta(c As Control, a As Appearance) As Appearance
            Dim wAppearance = If(a, New Appearance)
            ApplyColors(c, wAppearance)
            c.Invalidate()
            Return wAppearance
        End Function

        ''' <summary>Sets the control's colours from the appearance (the disabled back colour while disabled).</summary>
        Friend Sub ApplyColors(c As Control, a As Appearance)
            Dim back = If(a.BackColorAlpha = Alpha.Transparent, Color.Transparent, a.BackColor)
            If Not c.Enabled AndAlso Not a.BackColorDisabled.IsEmpty Then back = a.BackColorDisabled
            Try
                If Not back.IsEmpty Then
                    c.BackColor = back
                ElseIf Not a.BackColorDisabled.IsEmpty Then
                    c.ResetBackColor() ' enabled again, from the disabled colour back to its own
                End If
            Catch ex As ArgumentException
                ' The control cannot show a transparent background: it keeps its own.
            End Try
            If Not a.ForeColor.IsEmpty Then c.ForeColor = a.ForeColor
        End Sub

        ''' <summary>Moves the focus on from a control just disabled (Mono leaves it there, still taking keys).</summary>
        Friend Sub LeaveIfDisabled(c As Control)
            If Not c.Enabled AndAlso c.Focused Then c.FindForm()?.SelectNextControl(c, True, True, True, True)
        End Sub

        ''' <summary>
        ''' Paints over an editor after it painted itself: its text in the disabled colours while it is
        ''' disabled, or the grey null text while it is empty and not being edited.
        ''' </summary>
        Friend Sub PaintOver(c As Control, shown As String, nullText As String, a As Appearance, na As Appearance, r As Rectangle, flags As TextFormatFlags)
            Dim isNull = String.IsNullOrEmpty(shown)
            If c.Enabled AndAlso (Not isNull OrElse c.Focused OrElse String.IsNullOrEmpty(nullText)) Then Return
            Using g = c.CreateGraphics()
                If Not c.Enabled Then
                    Using b As New SolidBrush(Pick(a.BackColorDisabled, SystemColors.Control))
                        g.FillRectangle(b, r)
                    End Using
                End If
                If isNull Then
                    Dim fore = If(c.Enabled, Pick(na.ForeColor, SystemColors.GrayText), Pick(na.ForeColorDisabled, na.ForeColor, SystemColors.GrayText))
                    TextRenderer.DrawText(g, nullText, c.Font, r, fore, flags)
                Else
                    TextRenderer.DrawText(g, shown, c.Font, r, Pick(a.ForeColorDisabled, SystemColors.GrayText), flags)
                End If
            End Using
        End Sub

    End Module

End Namespace
