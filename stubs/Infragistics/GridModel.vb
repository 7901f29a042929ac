' Stand-in for the Infragistics WinForms controls: the UltraWinGrid layout object model shared by
' UltraGrid and UltraCombo (layout, override, bands, columns, rows, cells, enums, event args).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

#Region "Enums"
    ''' <summary>
    ''' Imitates the UltraWinGrid object model over ADO.NET data. The layout, override, band and
    ''' column objects store their settings and report many changes through IGridHost. Rows and
    ''' cells read and write DataRow values, and leave row order, the active row and the row list to
    ''' that host. Each enum here carries only some of the library's members.
    ''' </summary>
    Public Enum AllowAddNew
        No = 1
        Yes = 2
    End Enum

    Public Enum AutoFitStyle
        ResizeAllColumns = 1
    End Enum

    Public Enum CellClickAction
        RowSelect = 2
        CellSelect = 3
        EditAndSelectText = 4
    End Enum

    Public Enum HeaderClickAction
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
    End Enum

    Public Enum RowSelectorHeaderStyle
        SeparateElement = 2
        ColumnChooserButton = 4
    End Enum

    Public Enum ScrollBounds
        ScrollToFill = 1
    End Enum

    Public Enum ScrollStyle
        Immediate = 1
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy = 2
    End Enum

    Public Enum Activation
        AllowEdit = 0
        NoEdit = 2
    End Enum

    Public Enum UltraComboStyle
        DropDown = 0
        DropDownList = 1
    End Enum

    Public Enum UltraGridAction
        FirstRowInGrid = 0
        LastRowInGrid = 1
        AboveRow = 2
        BelowRow = 3
    End Enum
#End Region

#Region "Event args"
    ''' <summary>
    ''' Carries no Layout property, unlike the library's InitializeLayoutEventArgs, where e.Layout
    ''' gives the grid's layout.
    ''' </summary>
    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' Only the row is carried; the library's version also has ReInitialize, which tells whether
    ''' the row is being initialized again.
    ''' </summary>
    Public Class InitializeRowEventArgs
        Inherits EventArgs

        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs

        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Delegate Sub InitializeLayoutEventHandler(sender As Object, e As InitializeLayoutEventArgs)
    Public Delegate Sub InitializeRowEventHandler(sender As Object, e As InitializeRowEventArgs)
    Public Delegate Sub DoubleClickRowEventHandler(sender As Object, e As DoubleClickRowEventArgs)
#End Region

    ''' <summary>What the layout objects need from the control that shows them.</summary>
    Friend Interface IGridHost
        Sub OnColumnChanged(col As UltraGridColumn)
        Sub OnLayoutChanged()
        Function IndexOfRow(row As UltraGridRow) As Integer
        Function GetActiveRow() As UltraGridRow
        Sub SetActiveRow(row As UltraGridRow)
        Sub OnCellValueChanged(row As UltraGridRow, col As UltraGridColumn)
        Function GetRows() As IList(Of UltraGridRow)
    End Interface

#Region "Layout"
    Public Class UltraGridLayout
        Private ReadOnly m_host As IGridHost
        Private m_autoFit As AutoFitStyle
        Private m_viewStyleBand As ViewStyleBand

        Friend Sub New(host As IGridHost)
            m_host = host
            Bands = New BandsCollection(host)
            Override = New UltraGridOverride(host)
        End Sub

        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox()
        Public Property Appearance As Appearance = New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle

        Public Property ViewStyleBand As ViewStyleBand
            Get
                Return m_viewStyleBand
            End Get
            Set(value As ViewStyleBand)
                m_viewStyleBand = value
            End Set
        End Property

        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return m_autoFit
            End Get
            Set(value As AutoFitStyle)
                m_autoFit = value
                m_host.OnLayoutChanged()
            End Set
        End Property
    End Class

    Public Class GroupByBox
        Public Property Appearance As Appearance = New Appearance()
        Public Property BandLabelAppearance As Appearance = New Appearance()
        Public Property PromptAppearance As Appearance = New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
    End Class

    Public Class UltraGridOverride
        Private ReadOnly m_host As IGridHost
        Private m_allowAddNew As AllowAddNew
        Private m_allowDelete As DefaultableBoolean
        Private m_allowUpdate As DefaultableBoolean
        Private m_cellClickAction As CellClickAction
        Private m_headerClickAction As HeaderClickAction
        Private m_rowSelectors As DefaultableBoolean

        Friend Sub New(host As IGridHost)
            m_host = host
        End Sub

        Public Property AllowAddNew As AllowAddNew
            Get
                Return m_allowAddNew
            End Get
            Set(value As AllowAddNew)
                m_allowAddNew = value
                m_host.OnLayoutChanged()
            End Set
        End Property

        Public Property AllowDelete As DefaultableBoolean
            Get
                Return m_allowDelete
            End Get
            Set(value As DefaultableBoolean)
                m_allowDelete = value
                m_host.OnLayoutChanged()
            End Set
        End Property

        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return m_allowUpdate
            End Get
            Set(value As DefaultableBoolean)
                m_allowUpdate = value
                m_host.OnLayoutChanged()
            End Set
        End Property

        Public Property CellClickAction As CellClickAction
            Get
                Return m_cellClickAction
            End Get
            Set(value As CellClickAction)
                m_cellClickAction = value
                m_host.OnLayoutChanged()
            End Set
        End Property

        Public Property HeaderClickAction As HeaderClickAction
            Get
                Return m_headerClickAction
            End Get
            Set(value As HeaderClickAction)
                m_headerClickAction = value
                m_host.OnLayoutChanged()
            End Set
        End Property

        Public Property RowSelectors As DefaultableBoolean
            Get
                Return m_rowSelectors
            End Get
            Set(value As DefaultableBoolean)
                m_rowSelectors = value
                m_host.OnLayoutChanged()
            End Set
        End Property

        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
        Public Property HeaderStyle As HeaderStyle
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellPadding As Integer
        Public Property ActiveCellAppearance As Appearance = New Appearance()
        Public Property ActiveRowAppearance As Appearance = New Appearance()
        Public Property CardAreaAppearance As Appearance = New Appearance()
        Public Property CellAppearance As Appearance = New Appearance()
        Public Property GroupByRowAppearance As Appearance = New Appearance()
        Public Property HeaderAppearance As Appearance = New Appearance()
        Public Property RowAppearance As Appearance = New Appearance()
        Public Property TemplateAddRowAppearance As Appearance = New Appearance()
    End Class
#End Region

#Region "Bands and columns"
    ''' <summary>
    ''' Always holds exactly one band, made in the constructor, and offers no Count; the library
    ''' builds one band per level of hierarchical data, child relations included.
    ''' </summary>
    Public Class BandsCollection
        Private ReadOnly m_bands As New List(Of UltraGridBand)

        Friend Sub New(host As IGridHost)
            m_bands.Add(New UltraGridBand(host))
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                Return m_bands(index)
            End Get
        End Property
    End Class

    Public Class UltraGridBand
        Private ReadOnly m_host As IGridHost
        Private m_colHeadersVisible As Boolean = True

        Friend Sub New(host As IGridHost)
            m_host = host
            Columns = New ColumnsCollection()
        End Sub

        Public ReadOnly Property Columns As ColumnsCollection

        Public Property ColHeadersVisible As Boolean
            Get
                Return m_colHeadersVisible
            End Get
            Set(value As Boolean)
                m_colHeadersVisible = value
                m_host.OnLayoutChanged()
            End Set
        End Property

        ''' <summary>Replaces the columns with one per DataColumn, in table order.</summary>
        Friend Sub ResetColumns(table As DataTable)
            Columns.Clear()
            If table Is Nothing Then Return
            For Each dc As DataColumn In table.Columns
                Columns.AddColumn(New UltraGridColumn(m_host, dc, Columns.Count))
            Next
        End Sub
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)

        Private ReadOnly m_cols As New List(Of UltraGridColumn)

        Friend Sub AddColumn(c As UltraGridColumn)
            m_cols.Add(c)
        End Sub

        Friend Sub Clear()
            m_cols.Clear()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return m_cols(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return c
            End Get
        End Property

        Friend Function Find(key As String) As UltraGridColumn
            For Each c In m_cols
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_cols.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return m_cols.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_cols.GetEnumerator()
        End Function
    End Class

    Public Class ColumnHeader
        Private ReadOnly m_col As UltraGridColumn
        Private m_caption As String

        Friend Sub New(col As UltraGridColumn)
            m_col = col
        End Sub

        Public Property Caption As String
            Get
                If m_caption Is Nothing Then Return m_col.DataColumn.Caption
                Return m_caption
            End Get
            Set(value As String)
                m_caption = value
                m_col.Changed()
            End Set
        End Property
    End Class

    Public Class UltraGridColumn
        Private ReadOnly m_host As IGridHost
        Private m_hidden As Boolean
        Private m_width As Integer
        Private m_minWidth As Integer
        Private m_maxWidth As Integer
        Private m_format As String
        Private m_cellAppearance As Appearance
        Private m_cellActivation As Activation
        Private m_cellClickAction As CellClickAction

        Friend Sub New(host As IGridHost, dc As DataColumn, index As Integer)
            m_host = host
            Me.DataColumn = dc
            Me.Index = index
            Header = New ColumnHeader(Me)
        End Sub

        Friend ReadOnly Property DataColumn As DataColumn
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Header As ColumnHeader

        Public ReadOnly Property Key As String
            Get
                Return DataColumn.ColumnName
            End Get
        End Property

        Public ReadOnly Property DataType As Type
            Get
                Return DataColumn.DataType
            End Get
        End Property

        Friend Sub Changed()
            m_host.OnColumnChanged(Me)
        End Sub

        Public Property Hidden As Boolean
            Get
                Return m_hidden
            End Get
            Set(value As Boolean)
                m_hidden = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return m_width
            End Get
            Set(value As Integer)
                m_width = value
                Changed()
            End Set
        End Property

        Public Property MinWidth As Integer
            Get
                Return m_minWidth
            End Get
            Set(value As Integer)
                m_minWidth = value
                Changed()
            End Set
        End Property

        Public Property MaxWidth As Integer
            Get
                Return m_maxWidth
            End Get
            Set(value As Integer)
                m_maxWidth = value
                Changed()
            End Set
        End Property

        Public Property Format As String
            Get
                Return m_format
            End Get
            Set(value As String)
                m_format = value
                Changed()
            End Set
        End Property

        Public Property CellAppearance As Appearance
            Get
                If m_cellAppearance Is Nothing Then Me.CellAppearance = New Appearance()
                Return m_cellAppearance
            End Get
            Set(value As Appearance)
                If m_cellAppearance IsNot Nothing Then RemoveHandler m_cellAppearance.Changed, AddressOf AppearanceChanged
                m_cellAppearance = value
                If m_cellAppearance IsNot Nothing Then AddHandler m_cellAppearance.Changed, AddressOf AppearanceChanged
                Changed()
            End Set
        End Property

        Friend ReadOnly Property TextHAlign As HAlign
            Get
                If m_cellAppearance Is Nothing Then Return HAlign.Default
                Return m_cellAppearance.TextHAlign
            End Get
        End Property

        Private Sub AppearanceChanged(sender As Object, e As EventArgs)
            Changed()
        End Sub

        Public Property CellActivation As Activation
            Get
                Return m_cellActivation
            End Get
            Set(value As Activation)
                m_cellActivation = value
                Changed()
            End Set
        End Property

        Public Property CellClickAction As CellClickAction
            Get
                Return m_cellClickAction
            End Get
            Set(value As CellClickAction)
                m_cellClickAction = value
                Changed()
            End Set
        End Property

        ''' <summary>The display text of a value in this column (Format applied, DBNull empty).</summary>
        Friend Function FormatValue(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Dim f = TryCast(v, IFormattable)
            If f IsNot Nothing AndAlso Not String.IsNullOrEmpty(m_format) Then
                Try
                    Return f.ToString(m_format, Nothing)
                Catch ex As FormatException
                End Try
            End If
            Return v.ToString()
        End Function
    End Class
#End Region

#Region "Rows and cells"
    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)

        Private ReadOnly m_host As IGridHost

        Friend Sub New(host As IGridHost)
            m_host = host
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return m_host.GetRows()(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return m_host.GetRows().Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return m_host.GetRows().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraGridRow
        Private ReadOnly m_host As IGridHost
        Private m_cells As CellsCollection

        Friend Sub New(host As IGridHost, band As UltraGridBand, dataRow As DataRow)
            m_host = host
            Me.Band = band
            Me.DataRow = dataRow
        End Sub

        Friend Property DataRow As DataRow
        Friend Property GridRow As DataGridViewRow
        Public ReadOnly Property Band As UltraGridBand

        Public ReadOnly Property Index As Integer
            Get
                Return m_host.IndexOfRow(Me)
            End Get
        End Property

        Public ReadOnly Property Cells As CellsCollection
            Get
                If m_cells Is Nothing Then m_cells = New CellsCollection(Me)
                Return m_cells
            End Get
        End Property

        Public Property Activated As Boolean
            Get
                Return m_host.GetActiveRow() Is Me
            End Get
            Set(value As Boolean)
                If value Then
                    m_host.SetActiveRow(Me)
                ElseIf Activated Then
                    m_host.SetActiveRow(Nothing)
                End If
            End Set
        End Property

        ''' <summary>
        ''' With no DataGridViewRow attached, this reads False and the setter does nothing; the
        ''' library selects the row itself.
        ''' </summary>
        Public Property Selected As Boolean
            Get
                Return GridRow IsNot Nothing AndAlso GridRow.Selected
            End Get
            Set(value As Boolean)
                If GridRow IsNot Nothing Then GridRow.Selected = value
            End Set
        End Property

        Friend Function GetValue(col As UltraGridColumn) As Object
            If DataRow Is Nothing OrElse DataRow.RowState = DataRowState.Deleted OrElse
               DataRow.RowState = DataRowState.Detached AndAlso DataRow.Table Is Nothing Then Return Nothing
            Return DataRow(col.DataColumn.Ordinal)
        End Function

        Friend Sub SetValue(col As UltraGridColumn, value As Object)
            If DataRow Is Nothing Then Return
            DataRow(col.DataColumn.Ordinal) = If(value Is Nothing, DBNull.Value, value)
            m_host.OnCellValueChanged(Me, col)
        End Sub
    End Class

    Public Class CellsCollection
        Implements IEnumerable(Of UltraGridCell)

        Private ReadOnly m_row As UltraGridRow
        Private ReadOnly m_cells As New Dictionary(Of UltraGridColumn, UltraGridCell)

        Friend Sub New(row As UltraGridRow)
            m_row = row
        End Sub

        Private Function CellFor(col As UltraGridColumn) As UltraGridCell
            Dim c As UltraGridCell = Nothing
            If Not m_cells.TryGetValue(col, c) Then
                c = New UltraGridCell(m_row, col)
                m_cells(col) = c
            End If
            Return c
        End Function

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return CellFor(m_row.Band.Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return CellFor(m_row.Band.Columns(key))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridCell) Implements IEnumerable(Of UltraGridCell).GetEnumerator
            Dim l As New List(Of UltraGridCell)
            For Each col In m_row.Band.Columns
                l.Add(CellFor(col))
            Next
            Return l.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraGridCell
        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        ''' <summary>The raw DataRow value (DBNull included).</summary>
        Public Property Value As Object
            Get
                Return Row.GetValue(Column)
            End Get
            Set(value As Object)
                Row.SetValue(Column, value)
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Column.FormatValue(Value)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Offers only Count and enumeration, with no indexer, unlike the library's
    ''' SelectedRowsCollection.
    ''' </summary>
    Public Class SelectedRowsCollection
        Implements IEnumerable(Of UltraGridRow)

        Private ReadOnly m_get As Func(Of IList(Of UltraGridRow))

        Friend Sub New(getter As Func(Of IList(Of UltraGridRow)))
            m_get = getter
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_get().Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return m_get().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Selected
        Friend Sub New(getter As Func(Of IList(Of UltraGridRow)))
            Rows = New SelectedRowsCollection(getter)
        End Sub

        Public ReadOnly Property Rows As SelectedRowsCollection
    End Class
#End Region

    ''' <summary>Resolves what a DataSource stands for: a DataSet means its first table.</summary>
    Friend Module DataSourceHelper
        ''' <summary>
        ''' Returns Nothing for a DataSet without tables and for any other source that is not a
        ''' DataView, a DataTable or an IListSource whose list is a DataView; the library also binds
        ''' other IList and IBindingList sources.
        ''' </summary>
        Friend Function ResolveView(source As Object) As DataView
            If source Is Nothing Then Return Nothing
            If TypeOf source Is DataView Then Return DirectCast(source, DataView)
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            If TypeOf source Is DataSet Then
                Dim ds = DirectCast(source, DataSet)
                If ds.Tables.Count = 0 Then Return Nothing
                Return ds.Tables(0).DefaultView
            End If
            If TypeOf source Is IListSource Then
                Dim l = DirectCast(source, IListSource).GetList()
                If TypeOf l Is DataView Then Return DirectCast(l, DataView)
            End If
            Return Nothing
        End Function

        Friend Function LooseEquals(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Try
                    Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
                Catch
                End Try
            End If
            Return String.Equals(a.ToString(), b.ToString(), StringComparison.Ordinal)
        End Function
    End Module

End Namespace
