' Stand-in for the Infragistics WinForms controls: UltraGrid, a UserControl that shows its data in
' an inner DataGridView filled from the bound DataTable (unbound mode, so rows exist at once).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Shows only the flat rows of a single table in band 0; related tables of a DataSet never
    ''' appear as child bands, unlike the Infragistics grid, which lists relations as expandable
    ''' child rows.
    ''' </summary>
    Public Class UltraGrid
        Inherits UserControl
        Implements ISupportInitialize, IGridHost

        Public Event InitializeLayout As InitializeLayoutEventHandler
        Public Event InitializeRow As InitializeRowEventHandler
        Public Event DoubleClickRow As DoubleClickRowEventHandler
        Public Event AfterRowActivate As EventHandler
        Public Event AfterCellActivate As EventHandler

        Private ReadOnly m_dgv As InnerGridView
        Private ReadOnly m_layout As UltraGridLayout
        Private ReadOnly m_rowsColl As RowsCollection
        Private ReadOnly m_selected As Selected
        Private m_dataSource As Object
        Private m_view As DataView
        Private m_activeRow As UltraGridRow
        Private m_filling As Integer
        Private m_initializing As Boolean

        Public Sub New()
            m_dgv = New InnerGridView()
            m_layout = New UltraGridLayout(Me)
            m_rowsColl = New RowsCollection(Me)
            m_selected = New Selected(AddressOf GetSelectedRows)
            With m_dgv
                .Dock = DockStyle.Fill
                .AutoGenerateColumns = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .MultiSelect = True
                .RowHeadersWidth = 24
                .BackgroundColor = SystemColors.Window
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            End With
            AddHandler m_dgv.CurrentCellChanged, AddressOf Dgv_CurrentCellChanged
            AddHandler m_dgv.CellDoubleClick, AddressOf Dgv_CellDoubleClick
            AddHandler m_dgv.CellValueChanged, AddressOf Dgv_CellValueChanged
            AddHandler m_dgv.UserDeletingRow, AddressOf Dgv_UserDeletingRow
            AddHandler m_dgv.SortCompare, AddressOf Dgv_SortCompare
            AddHandler m_dgv.DataError, Sub(s, e) e.ThrowException = False
            AddHandler m_dgv.Click, Sub(s, e) OnClick(e)
            AddHandler m_dgv.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler m_dgv.MouseClick, Sub(s, e) OnMouseClick(Translate(e))
            AddHandler m_dgv.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(Translate(e))
            AddHandler m_dgv.MouseDown, Sub(s, e) OnMouseDown(Translate(e))
            AddHandler m_dgv.MouseUp, Sub(s, e) OnMouseUp(Translate(e))
            AddHandler m_dgv.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler m_dgv.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler m_dgv.KeyPress, Sub(s, e) OnKeyPress(e)
            Controls.Add(m_dgv)
            ApplyLayout()
        End Sub

        Private Function Translate(e As MouseEventArgs) As MouseEventArgs
            Dim p = PointToClient(m_dgv.PointToScreen(e.Location))
            Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End Function

#Region "Public API"
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return m_layout
            End Get
        End Property

        ''' <summary>A DataSet (its first table), a DataTable or a DataView; read back as given.</summary>
        <DefaultValue(CType(Nothing, Object))>
        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(value As Object)
                m_dataSource = value
                If Not m_initializing Then Bind()
            End Set
        End Property

        Public Sub DataBind()
            Bind()
        End Sub

        <Browsable(False)>
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return m_rowsColl
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property Selected As Selected
            Get
                Return m_selected
            End Get
        End Property

        <Browsable(False)>
        Public Property ActiveRow As UltraGridRow
            Get
                If m_activeRow IsNot Nothing AndAlso m_activeRow.GridRow IsNot Nothing AndAlso
                   m_activeRow.GridRow.DataGridView Is Nothing Then m_activeRow = Nothing
                Return m_activeRow
            End Get
            Set(value As UltraGridRow)
                SetActiveRowCore(value, True)
            End Set
        End Property

        Public Function PerformAction(action As UltraGridAction) As Boolean
            Dim rows = GetRows()
            If rows.Count = 0 Then Return False
            Dim cur = If(ActiveRow Is Nothing, -1, ActiveRow.Index)
            Dim target As Integer
            Select Case action
                Case UltraGridAction.FirstRowInGrid : target = 0
                Case UltraGridAction.LastRowInGrid : target = rows.Count - 1
                Case UltraGridAction.AboveRow : target = If(cur < 0, 0, cur - 1)
                Case UltraGridAction.BelowRow : target = If(cur < 0, 0, cur + 1)
                ' Only these four row moves are carried out; every other UltraGridAction returns
                ' False and does nothing, unlike the Infragistics grid, which performs the other
                ' actions too.
                Case Else : Return False
            End Select
            If target < 0 OrElse target >= rows.Count Then Return False
            ActiveRow = rows(target)
            Return True
        End Function

        ''' <summary>
        ''' Only stored on the UserControl here and never drawn, unlike the Infragistics grid, whose
        ''' Text is the caption shown above the rows.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            ApplyLayout()
            If m_dataSource IsNot Nothing AndAlso m_view Is Nothing Then Bind()
        End Sub
#End Region

#Region "Binding"
        Private Sub Bind()
            DetachView()
            m_view = ResolveView(m_dataSource)
            Dim band = m_layout.Bands(0)
            m_filling += 1
            Try
                m_activeRow = Nothing
                m_dgv.Rows.Clear()
                m_dgv.Columns.Clear()
                band.ResetColumns(If(m_view Is Nothing, Nothing, m_view.Table))
                If m_view Is Nothing Then Return
                For Each col In band.Columns
                    Dim dc As DataGridViewColumn
                    If col.DataType Is GetType(Boolean) Then
                        dc = New DataGridViewCheckBoxColumn()
                    Else
                        dc = New DataGridViewTextBoxColumn()
                        If IsSimpleType(col.DataType) Then dc.ValueType = col.DataType Else dc.ValueType = GetType(String)
                    End If
                    dc.Name = col.Key
                    dc.DataPropertyName = col.Key
                    dc.HeaderText = col.Header.Caption
                    dc.DefaultCellStyle.NullValue = If(TypeOf dc Is DataGridViewCheckBoxColumn, CObj(False), CObj(""))
                    m_dgv.Columns.Add(dc)
                Next
                FillRows()
                ApplyLayout()
                For Each col In band.Columns
                    ApplyColumn(col)
                Next
            Finally
                m_filling -= 1
            End Try
            AttachView()
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs())
            For Each r In GetRows()
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r))
            Next
            Dim rows = GetRows()
            If rows.Count > 0 Then SetActiveRowCore(rows(0), True)
        End Sub

        Private Shared Function IsSimpleType(t As Type) As Boolean
            Return t.IsPrimitive OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse
                t Is GetType(DateTime) OrElse t Is GetType(Guid) OrElse t Is GetType(TimeSpan)
        End Function

        Private Function CellValueFor(col As UltraGridColumn, v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            If col.DataType Is GetType(Boolean) OrElse IsSimpleType(col.DataType) Then Return v
            Return v.ToString()
        End Function

        Private Sub FillRows()
            Dim band = m_layout.Bands(0)
            m_filling += 1
            Try
                m_dgv.Rows.Clear()
                If m_view Is Nothing Then Return
                For Each drv As DataRowView In m_view
                    Dim r As New UltraGridRow(Me, band, drv.Row)
                    Dim values(band.Columns.Count - 1) As Object
                    For i = 0 To band.Columns.Count - 1
                        values(i) = CellValueFor(band.Columns(i), drv.Row(i))
                    Next
                    Dim idx = m_dgv.Rows.Add(values)
                    r.GridRow = m_dgv.Rows(idx)
                    r.GridRow.Tag = r
                Next
            Finally
                m_filling -= 1
            End Try
        End Sub

        Private Sub AttachView()
            If m_view IsNot Nothing Then AddHandler m_view.ListChanged, AddressOf View_ListChanged
        End Sub

        Private Sub DetachView()
            If m_view IsNot Nothing Then RemoveHandler m_view.ListChanged, AddressOf View_ListChanged
        End Sub

        ''' <summary>Keeps the rows in step when the table changes under the grid.</summary>
        Private Sub View_ListChanged(sender As Object, e As ListChangedEventArgs)
            If m_filling > 0 Then Return
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    If e.NewIndex >= 0 AndAlso e.NewIndex < m_view.Count Then RefreshRow(m_view(e.NewIndex).Row)
                Case ListChangedType.ItemAdded, ListChangedType.ItemDeleted, ListChangedType.Reset, ListChangedType.ItemMoved
                    Dim activeData = If(m_activeRow Is Nothing, Nothing, m_activeRow.DataRow)
                    m_activeRow = Nothing
                    FillRows()
                    Dim rows = GetRows()
                    Dim target As UltraGridRow = Nothing
                    For Each r In rows
                        If r.DataRow Is activeData Then target = r : Exit For
                    Next
                    If target Is Nothing AndAlso rows.Count > 0 Then target = rows(0)
                    SetActiveRowCore(target, True)
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    Bind()
            End Select
        End Sub

        Private Sub RefreshRow(dr As DataRow)
            For Each r In GetRows()
                If r.DataRow Is dr Then
                    m_filling += 1
                    Try
                        Dim band = m_layout.Bands(0)
                        For i = 0 To band.Columns.Count - 1
                            If dr.RowState <> DataRowState.Deleted Then r.GridRow.Cells(i).Value = CellValueFor(band.Columns(i), dr(i))
                        Next
                    Finally
                        m_filling -= 1
                    End Try
                    Exit For
                End If
            Next
        End Sub
#End Region

#Region "Layout to DataGridView"
        Private Sub ApplyLayout()
            Dim ov = m_layout.Override
            Dim readOnlyGrid = (ov.AllowUpdate = DefaultableBoolean.False)
            m_dgv.ReadOnly = readOnlyGrid
            m_dgv.AllowUserToAddRows = (ov.AllowAddNew = AllowAddNew.Yes) AndAlso Not readOnlyGrid AndAlso m_view IsNot Nothing
            m_dgv.AllowUserToDeleteRows = (ov.AllowDelete = DefaultableBoolean.True)
            Dim mode = If(ov.CellClickAction = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect,
                          DataGridViewSelectionMode.RowHeaderSelect)
            If m_dgv.SelectionMode <> mode Then m_dgv.SelectionMode = mode
            m_dgv.RowHeadersVisible = (ov.RowSelectors <> DefaultableBoolean.False)
            m_dgv.ColumnHeadersVisible = m_layout.Bands(0).ColHeadersVisible
            m_dgv.AutoSizeColumnsMode = If(m_layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns,
                                           DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            Dim sortMode = If(ov.HeaderClickAction = HeaderClickAction.Select, DataGridViewColumnSortMode.NotSortable,
                              DataGridViewColumnSortMode.Automatic)
            For Each c As DataGridViewColumn In m_dgv.Columns
                If Not TypeOf c Is DataGridViewCheckBoxColumn Then c.SortMode = sortMode
            Next
        End Sub

        Private Sub ApplyColumn(col As UltraGridColumn)
            If col.Index >= m_dgv.Columns.Count Then Return
            Dim dc = m_dgv.Columns(col.Index)
            dc.Visible = Not col.Hidden
            dc.HeaderText = col.Header.Caption
            If col.MinWidth > 2 Then dc.MinimumWidth = col.MinWidth
            If col.Width > 0 Then
                dc.Width = Math.Max(col.Width, dc.MinimumWidth)
                dc.FillWeight = Math.Max(1, Math.Min(col.Width, 1000))
            End If
            dc.DefaultCellStyle.Format = If(col.Format, "")
            If col.TextHAlign <> HAlign.Default Then
                dc.DefaultCellStyle.Alignment = If(col.TextHAlign = HAlign.Right, DataGridViewContentAlignment.MiddleRight,
                    If(col.TextHAlign = HAlign.Center, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft))
            End If
            dc.ReadOnly = (col.CellActivation <> Activation.AllowEdit) OrElse m_dgv.ReadOnly
        End Sub

        Private Sub OnColumnChanged(col As UltraGridColumn) Implements IGridHost.OnColumnChanged
            ApplyColumn(col)
        End Sub

        Private Sub OnLayoutChanged() Implements IGridHost.OnLayoutChanged
            ApplyLayout()
        End Sub
#End Region

#Region "Rows, activation, selection"
        Private Function GetRows() As IList(Of UltraGridRow) Implements IGridHost.GetRows
            Dim l As New List(Of UltraGridRow)(m_dgv.Rows.Count)
            For Each gr As DataGridViewRow In m_dgv.Rows
                Dim r = TryCast(gr.Tag, UltraGridRow)
                If r IsNot Nothing Then l.Add(r)
            Next
            Return l
        End Function

        Private Function GetSelectedRows() As IList(Of UltraGridRow)
            Dim idx As New SortedSet(Of Integer)
            For Each gr As DataGridViewRow In m_dgv.SelectedRows
                idx.Add(gr.Index)
            Next
            If m_dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect OrElse idx.Count = 0 Then
                For Each c As DataGridViewCell In m_dgv.SelectedCells
                    If m_dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then idx.Add(c.RowIndex)
                Next
            End If
            Dim l As New List(Of UltraGridRow)
            For Each i In idx
                Dim r = TryCast(m_dgv.Rows(i).Tag, UltraGridRow)
                If r IsNot Nothing Then l.Add(r)
            Next
            Return l
        End Function

        Private Function IndexOfRow(row As UltraGridRow) As Integer Implements IGridHost.IndexOfRow
            If row.GridRow Is Nothing OrElse row.GridRow.DataGridView Is Nothing Then Return -1
            Return row.GridRow.Index
        End Function

        Private Function GetActiveRow() As UltraGridRow Implements IGridHost.GetActiveRow
            Return ActiveRow
        End Function

        Private Sub SetActiveRow(row As UltraGridRow) Implements IGridHost.SetActiveRow
            SetActiveRowCore(row, True)
        End Sub

        Private Sub SetActiveRowCore(row As UltraGridRow, moveCurrentCell As Boolean)
            If row IsNot Nothing AndAlso (row.GridRow Is Nothing OrElse row.GridRow.DataGridView IsNot m_dgv) Then Return
            Dim changed = row IsNot m_activeRow
            m_activeRow = row
            If moveCurrentCell Then
                m_filling += 1
                Try
                    If row Is Nothing Then
                        m_dgv.ClearSelection()
                    Else
                        Dim cell As DataGridViewCell = Nothing
                        For Each c As DataGridViewColumn In m_dgv.Columns
                            If c.Visible Then cell = row.GridRow.Cells(c.Index) : Exit For
                        Next
                        If cell IsNot Nothing Then
                            Try
                                m_dgv.CurrentCell = cell
                            Catch ex As Exception
                            End Try
                        End If
                        m_dgv.ClearSelection()
                        row.GridRow.Selected = True
                    End If
                Finally
                    m_filling -= 1
                End Try
            End If
            If changed Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
        End Sub

        Private Sub Dgv_CurrentCellChanged(sender As Object, e As EventArgs)
            If m_filling > 0 Then Return
            Dim cur = m_dgv.CurrentCell
            If cur Is Nothing Then Return
            Dim r = TryCast(m_dgv.Rows(cur.RowIndex).Tag, UltraGridRow)
            If r IsNot Nothing AndAlso r IsNot m_activeRow Then SetActiveRowCore(r, False)
            RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
        End Sub

        Private Sub Dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= m_dgv.Rows.Count Then Return
            Dim r = TryCast(m_dgv.Rows(e.RowIndex).Tag, UltraGridRow)
            If r Is Nothing Then Return
            If r IsNot m_activeRow Then SetActiveRowCore(r, False)
            RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(r))
        End Sub

        ''' <summary>Writes a user edit back to the DataRow; a new row becomes a new DataRow.</summary>
        Private Sub Dgv_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            ' Each cell edit goes into the DataRow as soon as the DataGridView cell changes, and a
            ' failed write is dropped without notice by the empty Catch; the Infragistics grid by
            ' default commits a row's edits when the user leaves the row and reports a failed
            ' update through its Error event.
            If m_filling > 0 OrElse e.RowIndex < 0 OrElse m_view Is Nothing Then Return
            Dim gr = m_dgv.Rows(e.RowIndex)
            Dim col = m_layout.Bands(0).Columns(e.ColumnIndex)
            Dim v = gr.Cells(e.ColumnIndex).Value
            m_filling += 1
            Try
                Dim r = TryCast(gr.Tag, UltraGridRow)
                If r Is Nothing Then
                    Dim dr = m_view.Table.NewRow()
                    dr(col.DataColumn) = If(v Is Nothing, DBNull.Value, v)
                    m_view.Table.Rows.Add(dr)
                    r = New UltraGridRow(Me, m_layout.Bands(0), dr)
                    r.GridRow = gr
                    gr.Tag = r
                Else
                    r.DataRow(col.DataColumn) = If(v Is Nothing, DBNull.Value, v)
                End If
            Catch ex As Exception
            Finally
                m_filling -= 1
            End Try
        End Sub

        ''' <summary>
        ''' Deletes the DataRow with no confirmation prompt, unlike the Infragistics grid, which by
        ''' default asks the user to confirm before rows are deleted.
        ''' </summary>
        Private Sub Dgv_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs)
            Dim r = TryCast(e.Row.Tag, UltraGridRow)
            If r Is Nothing OrElse r.DataRow Is Nothing Then Return
            m_filling += 1
            Try
                If r Is m_activeRow Then m_activeRow = Nothing
                r.DataRow.Delete()
            Finally
                m_filling -= 1
            End Try
        End Sub

        Private Sub Dgv_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs)
            Dim a = e.CellValue1, b = e.CellValue2
            If a Is Nothing OrElse b Is Nothing Then
                e.SortResult = If(a Is Nothing, If(b Is Nothing, 0, -1), 1)
            Else
                Try
                    e.SortResult = Comparer.Default.Compare(a, b)
                Catch ex As ArgumentException
                    e.SortResult = String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
                End Try
            End If
            e.Handled = True
        End Sub

        Private Sub OnCellValueChanged(row As UltraGridRow, col As UltraGridColumn) Implements IGridHost.OnCellValueChanged
            If row.GridRow Is Nothing OrElse row.GridRow.DataGridView Is Nothing Then Return
            m_filling += 1
            Try
                row.GridRow.Cells(col.Index).Value = CellValueFor(col, row.DataRow(col.DataColumn))
            Finally
                m_filling -= 1
            End Try
        End Sub
#End Region

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            m_dgv.ContextMenuStrip = ContextMenuStrip
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DetachView()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>A DataGridView with double buffering; the grid's own surface.</summary>
        Friend Class InnerGridView
            Inherits DataGridView

            Public Sub New()
                DoubleBuffered = True
            End Sub

            ' A right click keeps the selected rows selected (as in the real grid and .NET's
            ' DataGridView), so the context menu acts on them; Mono's would select only the clicked row.
            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                Dim keep As New List(Of DataGridViewRow)
                If e.Button = MouseButtons.Right Then keep.AddRange(SelectedRows.Cast(Of DataGridViewRow)())
                MyBase.OnMouseDown(e)
                For Each gr In keep
                    gr.Selected = True
                Next
            End Sub
        End Class
    End Class

End Namespace
