' Stand-in for the Infragistics control library: the drop-down bound to a table and its layout (Infragistics.Win.UltraWinGrid).
Namespace Infragistics.Win.UltraWinGrid

    Public Enum ViewStyleBand
        Vertical
        Horizontal
        OutlookGroupBy
    End Enum

    Public Enum ScrollStyle
        Deferred
        Immediate
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortSingle
        SortMulti
    End Enum

    Public Enum CellClickAction
        [Default]
        Edit
        RowSelect
        CellSelect
        EditAndSelectText
    End Enum

    ''' <summary>
    ''' A drop-down list of the rows of a table: DataSource (a DataSet, DataTable or DataView) and DataMember
    ''' (the table, matched without regard to case) give the rows, DisplayMember the text shown for each
    ''' (the one visible column) and ValueMember its key. Value is the selected row's key (Nothing when none);
    ''' Text is the shown text. The rows are read again by DataBind, and on the next use after the table changed.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly _keys As New List(Of Object)
        Private _source As Object, _member As String = "", _display As String = "", _valueMember As String = ""
        Private _table As DataTable, _initializing As Boolean, _dirty As Boolean

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        ''' <summary>
        ''' The layout is only held: its bands, columns, appearances and scroll settings change
        ''' nothing in this stub's list, which shows one column of text per row. In Infragistics the
        ''' layout shapes the multi-column drop-down grid.
        ''' </summary>
        Public ReadOnly Property DisplayLayout As New UltraGridLayout
        ''' <summary>
        ''' CharacterCasing and DisplayStyle are only held, and nothing in this stub reads them. In
        ''' Infragistics, CharacterCasing changes the case of text typed into the edit portion.
        ''' </summary>
        Public Property CharacterCasing As CharacterCasing
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public Shadows Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                Rebind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _member
            End Get
            Set(value As String)
                _member = If(value, "")
                Rebind()
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(value As String)
                _display = If(value, "")
                Rebind()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                Rebind()
            End Set
        End Property

        Public Property Value As Object
            Get
                Sync()
                Return If(SelectedIndex >= 0 AndAlso SelectedIndex < _keys.Count, _keys(SelectedIndex), Nothing)
            End Get
            Set(value As Object)
                Sync()
                SelectedIndex = IndexOfKey(value)
            End Set
        End Property

        ''' <summary>The shown text of the selected row ("" when none); setting it selects the row showing that text.</summary>
        Public Overrides Property Text As String
            Get
                Return If(SelectedIndex >= 0 AndAlso SelectedIndex < Items.Count, Items(SelectedIndex).ToString(), "")
            End Get
            Set(value As String)
                Sync()
                Dim wanted = If(value, "").Trim(), found = -1
                For i = 0 To Items.Count - 1
                    If wanted <> "" AndAlso String.Equals(Items(i).ToString().Trim(), wanted, StringComparison.OrdinalIgnoreCase) Then found = i : Exit For
                Next
                If found <> SelectedIndex Then SelectedIndex = found
            End Set
        End Property

        ''' <summary>Reads the rows again, keeping the selected row when its key is still there.</summary>
        Public Sub DataBind()
            Rebind()
        End Sub

        Private Sub Rebind()
            If _initializing OrElse _keys Is Nothing Then Return
            Dim keep = If(SelectedIndex >= 0 AndAlso SelectedIndex < _keys.Count, _keys(SelectedIndex), Nothing)
            _dirty = False
            _table = FindTable()
            If _table IsNot Nothing Then
                ' Rows changed later are read on the next use (no unhooking: a former table is ignored).
                AddHandler _table.RowChanged, AddressOf TableChanged
                AddHandler _table.RowDeleted, AddressOf TableChanged
                AddHandler _table.TableCleared, AddressOf TableChanged
            End If
            BeginUpdate()
            Items.Clear()
            _keys.Clear()
            If _table IsNot Nothing Then
                Dim hasKey = _table.Columns.Contains(_valueMember), hasText = _table.Columns.Contains(_display)
                For Each r As DataRow In _table.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim shown = If(hasText, r(_display).ToString(), "")
                    Items.Add(shown)
                    _keys.Add(If(hasKey, r(_valueMember), shown))
                Next
            End If
            EndUpdate()
            SelectedIndex = IndexOfKey(keep)
        End Sub

        Private Function FindTable() As DataTable
            If TypeOf _source Is DataTable Then Return DirectCast(_source, DataTable)
            If TypeOf _source Is DataView Then Return DirectCast(_source, DataView).Table
            Dim ds = TryCast(_source, DataSet)
            If ds Is Nothing Then Return Nothing
            For Each t As DataTable In ds.Tables
                If String.Equals(t.TableName, _member, StringComparison.OrdinalIgnoreCase) Then Return t
            Next
            Return If(_member = "" AndAlso ds.Tables.Count > 0, ds.Tables(0), Nothing)
        End Function

        Private Function IndexOfKey(key As Object) As Integer
            If key Is Nothing OrElse IsDBNull(key) Then Return -1
            Dim wanted = key.ToString().Trim()
            For i = 0 To _keys.Count - 1
                If _keys(i) IsNot Nothing AndAlso _keys(i).ToString().Trim() = wanted Then Return i
            Next
            Return -1
        End Function

        Private Sub TableChanged(sender As Object, e As EventArgs)
            If sender Is _table Then _dirty = True
        End Sub

        Private Sub Sync()
            If _dirty Then Rebind()
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            Sync()
            MyBase.OnDropDown(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            LeaveIfDisabled(Me)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Sync()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebind()
        End Sub
    End Class

    ''' <summary>The look and bands of the drop-down's list; held.</summary>
    Public Class UltraGridLayout
        Public Property Appearance As Appearance
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property GroupByBox As New UltraGridGroupByBox
        Public ReadOnly Property BandsSerializer As New List(Of UltraGridBand)
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowAppearance As Appearance
        Public Property RowSelectors As DefaultableBoolean
        Public Property TemplateAddRowAppearance As Appearance
    End Class

    Public Class UltraGridGroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As Appearance
    End Class

    ''' <summary>The columns of one table as the list shows them.</summary>
    Public Class UltraGridBand
        ''' <summary>
        ''' parentIndex is ignored in this stub, so no band is nested under another. Infragistics
        ''' uses it to place the band under its parent band.
        ''' </summary>
        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New UltraGridColumnsCollection
    End Class

    Public Class UltraGridColumnsCollection
        Inherits Collections.ObjectModel.Collection(Of UltraGridColumn)

        Public Sub AddRange(columns As Object())
            For Each c In columns
                Add(DirectCast(c, UltraGridColumn))
            Next
        End Sub
    End Class

    Public Class UltraGridColumn
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property Hidden As Boolean
        Public Property Width As Integer
        Public ReadOnly Property Header As New UltraGridColumnHeader
    End Class

    Public Class UltraGridColumnHeader
        Public Property VisiblePosition As Integer
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub

        Public ReadOnly Property Layout As UltraGridLayout
    End Class

End Namespace
