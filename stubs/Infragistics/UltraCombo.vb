' Stand-in for the Infragistics WinForms controls: UltraCombo, a ComboBox whose list is the rows of
' a bound DataTable (DataSet = first table), showing DisplayMember and valued by ValueMember.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Built on a plain ComboBox whose drop-down lists one line of text per row (the display
    ''' column), unlike the Infragistics UltraCombo, which drops down a multi-column grid of the
    ''' bound rows; the DisplayLayout columns here only supply the value and the display text.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize, IGridHost

        Public Event InitializeLayout As InitializeLayoutEventHandler

        Private ReadOnly m_layout As UltraGridLayout
        Private ReadOnly m_rowsColl As RowsCollection
        Private ReadOnly m_rows As New List(Of UltraGridRow)
        Private m_dataSource As Object
        Private m_view As DataView
        Private m_displayMember As String = ""
        Private m_valueMember As String = ""
        Private m_hasPending As Boolean
        Private m_pendingValue As Object
        Private m_style As UltraComboStyle = UltraComboStyle.DropDown
        Private m_initializing As Boolean
        Private m_updating As Integer
        Private m_applying As Integer
        Private m_hasSetValue As Boolean
        Private m_setValue As Object

        Public Sub New()
            m_layout = New UltraGridLayout(Me)
            m_rowsColl = New RowsCollection(Me)
            MyBase.DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        ''' <summary>One list entry: shows the row's DisplayMember value.</summary>
        Private Class ComboItem
            Public ReadOnly Owner As UltraCombo
            Public ReadOnly Row As UltraGridRow

            Public Sub New(owner As UltraCombo, row As UltraGridRow)
                Me.Owner = owner
                Me.Row = row
            End Sub

            Public Overrides Function ToString() As String
                Return Owner.DisplayTextOf(Row)
            End Function
        End Class

#Region "Public API"
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return m_layout
            End Get
        End Property

        <DefaultValue(CType(Nothing, Object))>
        Public Shadows Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(value As Object)
                m_dataSource = value
                If Not m_initializing Then Bind()
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return m_displayMember
            End Get
            Set(value As String)
                m_displayMember = If(value, "")
                RefreshItems()
                ReapplySetValue()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return m_valueMember
            End Get
            Set(value As String)
                m_valueMember = If(value, "")
                RefreshItems()
                ReapplySetValue()
            End Set
        End Property

        Public Sub DataBind()
            Bind()
        End Sub

        Public Shadows Property DropDownStyle As UltraComboStyle
            Get
                Return m_style
            End Get
            Set(value As UltraComboStyle)
                m_style = value
                MyBase.DropDownStyle = If(value = UltraComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
        ''' <summary>
        ''' Stored but never read in this stub, so it changes nothing on screen, unlike the
        ''' Infragistics property, which switches the control's drawing style.
        ''' </summary>
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        <Browsable(False)>
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return m_rowsColl
            End Get
        End Property

        ''' <summary>The ValueMember value of the row matching the text; the text when nothing
        ''' matches; Nothing when empty. Before binding: the value that was set.</summary>
        <Browsable(False)>
        Public Property Value As Object
            Get
                If m_view Is Nothing Then Return If(m_hasPending, m_pendingValue, Nothing)
                Dim r = ActiveRow
                If r IsNot Nothing Then Return ValueOf(r)
                If String.IsNullOrEmpty(Text) Then Return Nothing
                Return Text
            End Get
            Set(value As Object)
                m_hasSetValue = True
                m_setValue = value
                If m_view Is Nothing Then
                    m_hasPending = True
                    m_pendingValue = value
                    If value Is Nothing OrElse TypeOf value Is DBNull Then MyBase.Text = ""
                    Return
                End If
                ApplyValue(value)
            End Set
        End Property

        ''' <summary>The list row whose display text is the current text (Nothing if none).</summary>
        <Browsable(False)>
        Public ReadOnly Property ActiveRow As UltraGridRow
            Get
                Dim idx = SelectedIndex
                Dim t = Text
                If idx >= 0 AndAlso idx < m_rows.Count AndAlso String.Equals(DisplayTextOf(m_rows(idx)), t, StringComparison.CurrentCultureIgnoreCase) Then
                    Return m_rows(idx)
                End If
                If String.IsNullOrEmpty(t) Then Return Nothing
                For Each r In m_rows
                    If String.Equals(DisplayTextOf(r), t, StringComparison.CurrentCulture) Then Return r
                Next
                For Each r In m_rows
                    If String.Equals(DisplayTextOf(r), t, StringComparison.CurrentCultureIgnoreCase) Then Return r
                Next
                Return Nothing
            End Get
        End Property

        <Browsable(False)>
        Public Property SelectedRow As UltraGridRow
            Get
                Dim idx = SelectedIndex
                If idx >= 0 AndAlso idx < m_rows.Count Then Return m_rows(idx)
                Return Nothing
            End Get
            Set(value As UltraGridRow)
                SelectRowIndex(If(value Is Nothing, -1, m_rows.IndexOf(value)))
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            If m_dataSource IsNot Nothing AndAlso m_view Is Nothing Then Bind()
        End Sub
#End Region

#Region "Binding and values"
        Private Function ColumnFor(name As String) As UltraGridColumn
            Dim cols = m_layout.Bands(0).Columns
            If cols.Count = 0 Then Return Nothing
            If Not String.IsNullOrEmpty(name) Then
                Dim c = cols.Find(name)
                If c IsNot Nothing Then Return c
            End If
            Return Nothing
        End Function

        Private Function ValueColumn() As UltraGridColumn
            Dim c = ColumnFor(m_valueMember)
            If c Is Nothing Then c = ColumnFor(m_displayMember)
            If c Is Nothing AndAlso m_layout.Bands(0).Columns.Count > 0 Then c = m_layout.Bands(0).Columns(0)
            Return c
        End Function

        Private Function DisplayColumn() As UltraGridColumn
            Dim c = ColumnFor(m_displayMember)
            If c Is Nothing Then c = ValueColumn()
            Return c
        End Function

        Friend Function DisplayTextOf(r As UltraGridRow) As String
            Dim c = DisplayColumn()
            If c Is Nothing Then Return ""
            Return c.FormatValue(r.GetValue(c))
        End Function

        Private Function ValueOf(r As UltraGridRow) As Object
            Dim c = ValueColumn()
            If c Is Nothing Then Return Nothing
            Return r.GetValue(c)
        End Function

        Private Sub Bind()
            Dim keep As Object = Nothing
            Dim hadValue = False
            If m_hasPending Then
                keep = m_pendingValue : hadValue = True
            ElseIf m_view IsNot Nothing Then
                keep = Value : hadValue = keep IsNot Nothing
            End If
            DetachView()
            m_view = ResolveView(m_dataSource)
            m_layout.Bands(0).ResetColumns(If(m_view Is Nothing, Nothing, m_view.Table))
            FillRows()
            AttachView()
            If m_view IsNot Nothing Then
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs())
                m_hasPending = False
                m_pendingValue = Nothing
                If hadValue Then ApplyValue(keep)
            End If
        End Sub

        Private Sub FillRows()
            m_rows.Clear()
            If m_view IsNot Nothing Then
                For Each drv As DataRowView In m_view
                    m_rows.Add(New UltraGridRow(Me, m_layout.Bands(0), drv.Row))
                Next
            End If
            RefreshItems()
        End Sub

        ''' <summary>Rebuilds the list entries, keeping the current text.</summary>
        Private Shadows Sub RefreshItems()
            Dim t = MyBase.Text
            Dim sel = SelectedIndex
            m_updating += 1
            Try
                BeginUpdate()
                Items.Clear()
                For Each r In m_rows
                    Items.Add(New ComboItem(Me, r))
                Next
                EndUpdate()
                If sel >= 0 AndAlso sel < Items.Count AndAlso Items(sel).ToString() = t Then
                    SelectedIndex = sel
                ElseIf MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then
                    MyBase.Text = t
                End If
            Finally
                m_updating -= 1
            End Try
        End Sub

        ''' <summary>After DisplayMember/ValueMember change, shows again the value code last set.</summary>
        Private Sub ReapplySetValue()
            If m_view IsNot Nothing AndAlso m_hasSetValue Then ApplyValue(m_setValue)
        End Sub

        Private Sub ApplyValue(value As Object)
            m_applying += 1
            Try
                ApplyValueCore(value)
            Finally
                m_applying -= 1
            End Try
        End Sub

        Private Sub ApplyValueCore(value As Object)
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                SelectRowIndex(-1)
                If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then MyBase.Text = ""
                Return
            End If
            Dim c = ValueColumn()
            If c IsNot Nothing Then
                For i = 0 To m_rows.Count - 1
                    If LooseEquals(m_rows(i).GetValue(c), value) Then
                        SelectRowIndex(i)
                        Return
                    End If
                Next
            End If
            SelectRowIndex(-1)
            If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then MyBase.Text = value.ToString()
        End Sub

        Private Sub SelectRowIndex(i As Integer)
            If i >= Items.Count Then i = -1
            If SelectedIndex <> i Then
                SelectedIndex = i
            ElseIf i >= 0 AndAlso MyBase.Text <> Items(i).ToString() Then
                MyBase.Text = Items(i).ToString()
            End If
            If i < 0 AndAlso MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then
                ' keep whatever text is there; callers set it
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If m_applying = 0 AndAlso m_updating = 0 AndAlso Focused Then m_hasSetValue = False
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Select Case CharacterCasing
                Case CharacterCasing.Upper : e.KeyChar = Char.ToUpper(e.KeyChar)
                Case CharacterCasing.Lower : e.KeyChar = Char.ToLower(e.KeyChar)
            End Select
            MyBase.OnKeyPress(e)
        End Sub

        Private Sub AttachView()
            If m_view IsNot Nothing Then AddHandler m_view.ListChanged, AddressOf View_ListChanged
        End Sub

        Private Sub DetachView()
            If m_view IsNot Nothing Then RemoveHandler m_view.ListChanged, AddressOf View_ListChanged
        End Sub

        Private Sub View_ListChanged(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.ItemAdded, ListChangedType.ItemDeleted, ListChangedType.Reset,
                     ListChangedType.ItemMoved, ListChangedType.ItemChanged
                    Dim v = Value
                    FillRows()
                    If v IsNot Nothing Then ApplyValue(v)
            End Select
        End Sub
#End Region

#Region "IGridHost"
        ''' <summary>
        ''' Column and layout changes made through DisplayLayout are ignored here, since the list
        ''' has no columns to redraw, unlike the Infragistics drop-down grid, which shows such
        ''' changes.
        ''' </summary>
        Private Sub OnColumnChanged(col As UltraGridColumn) Implements IGridHost.OnColumnChanged
        End Sub

        Private Sub OnLayoutChanged() Implements IGridHost.OnLayoutChanged
        End Sub

        Private Function IndexOfRow(row As UltraGridRow) As Integer Implements IGridHost.IndexOfRow
            Return m_rows.IndexOf(row)
        End Function

        Private Function GetActiveRow() As UltraGridRow Implements IGridHost.GetActiveRow
            Return ActiveRow
        End Function

        Private Sub SetActiveRow(row As UltraGridRow) Implements IGridHost.SetActiveRow
            SelectedRow = row
        End Sub

        Private Sub OnCellValueChanged(row As UltraGridRow, col As UltraGridColumn) Implements IGridHost.OnCellValueChanged
        End Sub

        Private Function GetRows() As IList(Of UltraGridRow) Implements IGridHost.GetRows
            Return m_rows
        End Function
#End Region

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DetachView()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
