' Stand-in for the Crystal Reports engine, a renderer that is not rebuilt: a report is its title and its
' parameters, and the viewer shows them as one page.
Namespace CrystalDecisions.Shared
    Public Enum PaperOrientation
        DefaultPaperOrientation
        Portrait
        Landscape
    End Enum
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: a title and its parameters, in the order first given.</summary>
    Public Class ReportDocument
        Public ReadOnly Titulo As String
        Public ReadOnly Parametros As New List(Of KeyValuePair(Of String, Object))
        Public ReadOnly PrintOptions As New PrintOptions

        Public Sub New(ByVal titulo As String)
            Me.Titulo = titulo
        End Sub

        ''' <summary>
        ''' Unknown names are appended and repeated names replace the value in place, unlike Crystal
        ''' Reports, which throws for a parameter name the report does not define.
        ''' </summary>
        Public Sub SetParameterValue(ByVal nombre As String, ByVal valor As Object)
            Dim wIndice As Integer = Parametros.FindIndex(Function(p) p.Key = nombre)
            Dim wParametro As New KeyValuePair(Of String, Object)(nombre, valor)
            If wIndice < 0 Then Parametros.Add(wParametro) Else Parametros(wIndice) = wParametro
        End Sub
    End Class

    Public Class PrintOptions
        Public Property PaperOrientation As CrystalDecisions.Shared.PaperOrientation
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>Shows its report as a page, wider than high in landscape.</summary>
    Public Class CrystalReportViewer
        Inherits ScrollableControl

        Private reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.Gray
        End Sub

        Public Property ReportSource() As Object
            Get
                Return reporte
            End Get
            Set(ByVal value As Object)
                reporte = CType(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Paints only the title and parameter list on one blank page, unlike the Crystal Reports
        ''' viewer, which renders the report's designed layout.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If reporte Is Nothing Then Return
            Dim wApaisado As Boolean = reporte.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            Dim wPagina As New Rectangle(20, 20, If(wApaisado, 1056, 816), If(wApaisado, 816, 1056))
            AutoScrollMinSize = New Size(wPagina.Right + 20, wPagina.Bottom + 20)
            e.Graphics.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            e.Graphics.FillRectangle(Brushes.White, wPagina)
            Using wTitulo As New Font(Font.FontFamily, 16, FontStyle.Bold)
                e.Graphics.DrawString(reporte.Titulo, wTitulo, Brushes.Black, wPagina.X + 40, wPagina.Y + 40)
            End Using
            Dim wY As Single = wPagina.Y + 90
            For Each wParametro As KeyValuePair(Of String, Object) In reporte.Parametros
                e.Graphics.DrawString(wParametro.Key & ":", Font, Brushes.DimGray, wPagina.X + 40, wY)
                e.Graphics.DrawString(Convert.ToString(wParametro.Value), Font, Brushes.Black,
                                      New RectangleF(wPagina.X + 220, wY, wPagina.Width - 260, 40))
                wY += If(wApaisado, 22, 26)
            Next
        End Sub
    End Class

End Namespace
