' Stand-in for the Infragistics control library: the tab control and its pages (Infragistics.Win.UltraWinTabControl, Infragistics.Win.UltraWinTabs).
Namespace Infragistics.Win.UltraWinTabControl

    Public Enum ViewStyle
        [Default]
        Standard
        Office2003
        Office2007
        VisualStudio2005
    End Enum

    ''' <summary>
    ''' A panel that draws a header for each of its Tabs (a strip on the left for the Left* orientations,
    ''' on top otherwise) and shows the selected tab's page filling the rest; the other pages are hidden.
    ''' A click on a header selects its tab; the first tab is selected when tabs are added.
    ''' </summary>
    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize

        Private _selected As UltraTab, _orientation As Infragistics.Win.UltraWinTabs.TabOrientation

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property TextOrientation As Infragistics.Win.UltraWinTabs.TextOrientation
        Public Property ViewStyle As ViewStyle

        Public Property TabOrientation As Infragistics.Win.UltraWinTabs.TabOrientation
            Get
                Return _orientation
            End Get
            Set(value As Infragistics.Win.UltraWinTabs.TabOrientation)
                _orientation = value
                Arrange()
            End Set
        End Property

        Public Property SelectedTab As UltraTab
            Get
                Return _selected
            End Get
            Set(value As UltraTab)
                _selected = value
                Arrange()
            End Set
        End Property

        Private ReadOnly Property OnLeft As Boolean
            Get
                Return _orientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop OrElse _orientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftBottom
            End Get
        End Property

        Private Function TextWidth(tab As UltraTab) As Integer
            Return TextRenderer.MeasureText(If(tab.Text, ""), Font, Size.Empty, TextFormatFlags.NoPadding).Width + 4
        End Function

        ''' <summary>Width of the left strip (70, as the form's pages are laid out for, or the widest text), or height of the top strip.</summary>
        Private Function StripSize() As Integer
            If Not OnLeft Then Return 23
            Dim w = 70
            For Each t In Tabs
                w = Math.Max(w, TextWidth(t))
            Next
            Return w
        End Function

        Private Function HeaderBounds(index As Integer) As Rectangle
            If OnLeft Then Return New Rectangle(0, 2 + index * 24, StripSize() - 1, 23)
            Dim x = 2
            For i = 0 To index - 1
                x += TextWidth(Tabs(i)) + 12
            Next
            Return New Rectangle(x, 0, TextWidth(Tabs(index)) + 12, 22)
        End Function

        Private Function PageBounds() As Rectangle
            Dim s = StripSize()
            If OnLeft Then Return New Rectangle(s + 1, 1, Math.Max(0, Width - s - 2), Math.Max(0, Height - 2))
            Return New Rectangle(1, s + 1, Math.Max(0, Width - 2), Math.Max(0, Height - s - 2))
        End Function

        ''' <summary>Shows the selected tab's page over the page area and hides the other pages.</summary>
        Friend Sub Arrange()
            If _selected Is Nothing AndAlso Tabs IsNot Nothing AndAlso Tabs.Count > 0 Then _selected = Tabs(0)
            Dim page = _selected?.TabPage
            For Each c As Control In Controls
                If TypeOf c Is UltraTabPageControl Then c.Visible = c Is page
            Next
            If page IsNot Nothing Then page.Bounds = PageBounds()
            Invalidate()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Arrange()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Arrange()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For i = 0 To Tabs.Count - 1
                If HeaderBounds(i).Contains(e.Location) Then SelectedTab = Tabs(i)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, area = PageBounds()
            area.Inflate(1, 1)
            g.DrawRectangle(SystemPens.ControlDark, area.X, area.Y, area.Width - 1, area.Height - 1)
            For i = 0 To Tabs.Count - 1
                Dim r = HeaderBounds(i), isSelected = Tabs(i) Is _selected
                g.FillRectangle(If(isSelected, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                g.DrawRectangle(If(isSelected, SystemPens.Highlight, SystemPens.ControlDark), r.X, r.Y, r.Width - 1, r.Height - 1)
                TextRenderer.DrawText(g, Tabs(i).Text, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix Or TextFormatFlags.NoPadding)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ''' <summary>The tabs of an UltraTabControl; adding one lays the control out again.</summary>
    Public Class UltraTabsCollection
        Inherits Collections.ObjectModel.Collection(Of UltraTab)

        Private ReadOnly _owner As UltraTabControl

        Friend Sub New(owner As UltraTabControl)
            _owner = owner
        End Sub

        Public Sub AddRange(tabs As UltraTab())
            For Each t In tabs
                Add(t)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As UltraTab)
            MyBase.InsertItem(index, item)
            _owner.Arrange()
        End Sub
    End Class

    ''' <summary>A tab: its header text and the page it shows.</summary>
    Public Class UltraTab
        Public Property Text As String
        Public Property TabPage As UltraTabPageControl
    End Class

    ''' <summary>The page of one tab: a panel holding the tab's controls.</summary>
    Public Class UltraTabPageControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ''' <summary>The page for controls shared by all tabs; it is kept hidden (the form puts nothing on it).</summary>
    Public Class UltraTabSharedControlsPage
        Inherits UltraTabPageControl
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        [Default]
        TopLeft
        TopRight
        BottomLeft
        BottomRight
        LeftTop
        LeftBottom
        RightTop
        RightBottom
    End Enum

    Public Enum TextOrientation
        [Default]
        Horizontal
        Vertical
    End Enum

End Namespace
