Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Remembers the ID of the grid's active row and reactivates the row with the same ID after
''' Populate rebinds the grid. It also gives the grid a Copy context menu.
''' </summary>
Public Class UgSelectionPreserve
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' Runs the parameterless constructor first, then adds this component to the container so
        ' it is disposed along with it.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If container IsNot Nothing Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmsCopy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsCopy.SuspendLayout()
        '
        'cmsCopy
        '
        Me.cmsCopy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopy})
        Me.cmsCopy.Name = "cmsCopy"
        Me.cmsCopy.Size = New System.Drawing.Size(153, 48)
        '
        'mnuCopy
        '
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(152, 22)
        Me.mnuCopy.Text = "&Copy"
        Me.cmsCopy.ResumeLayout(False)

    End Sub

#End Region

#Region "Designer-Managed Code"

    ''' <summary>
    ''' Property backer for <see cref="mnuCopy"/>
    ''' </summary>
    Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Property backer for <see cref="cmsCopy"/>
    ''' </summary>
    Private WithEvents cmsCopy As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Property backer for <see cref="GridControl"/>
    ''' </summary>
    Private WithEvents m_ugGrid As Infragistics.Win.UltraWinGrid.UltraGrid

#End Region

    ''' <summary>
    ''' Contains the name of the ID column.
    ''' </summary>
    Private m_strIDColumnName As String = Nothing
    ''' <summary>
    ''' Contains the index of the ID column
    ''' </summary>
    Private m_intIDColumnIndex As Integer = 0
    ''' <summary>
    ''' Contains the current selected ID
    ''' </summary>
    Private m_intSelectedID As Integer = -1
    ''' <summary>
    ''' Flag to prevent additional AfterRowActivate 
    ''' events from being executed while grid is populated.
    ''' </summary>
    Private m_blnPopulating As Boolean

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' UltraGrid control to preserve selecton on.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Category("Control")> _
    <Browsable(True)> _
    <DefaultValue(GetType(UltraGrid), Nothing)> _
    <MonitoringDescription("UltraGrid control to preserve selecton on.")> _
    <MergableProperty(False)> _
    Public Property GridControl() As UltraGrid
        Get
            Return m_ugGrid
        End Get
        Set(ByVal Value As UltraGrid)
            ' The previous grid loses this component's menu before the new grid is stored.
            If m_ugGrid IsNot Nothing Then
                RemoveGrid(m_ugGrid)
            End If

            m_ugGrid = Value

            ' The new grid gets the Copy menu, which replaces any context menu it already had.
            If Value IsNot Nothing Then
                SetGrid(Value)
            End If
        End Set
    End Property

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Column name to use for ID selection
    ''' </summary>
    ''' <value>a String.</value>
    ''' -----------------------------------------------------------------------------
    <Category("Control")> _
    <Browsable(True)> _
    <DefaultValue(GetType(String), Nothing)> _
    <MonitoringDescription("Column name to use for ID selection")> _
    <MergableProperty(True)> _
    <RefreshProperties(RefreshProperties.All)> _
    Public Property IDColumnName() As String
        Get
            Return m_strIDColumnName
        End Get
        Set(ByVal Value As String)
            m_strIDColumnName = Value

            'When column name is set, set index to -1
            If Value IsNot Nothing Then
                ' Name and index are exclusive. Setting a name makes the index -1, so IDs are
                ' looked up by name only. Clearing the name afterwards leaves the index at -1, so
                ' no ID column is used until an index is set.
                m_intIDColumnIndex = -1
            End If
        End Set
    End Property

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Column index to use for ID selection
    ''' </summary>
    ''' <value>an Integer.</value>
    ''' -----------------------------------------------------------------------------
    <Category("Control")> _
    <Browsable(True)> _
    <DefaultValue(GetType(Integer), "0")> _
    <MonitoringDescription("Column index to use for ID selection")> _
    <MergableProperty(True)> _
    <RefreshProperties(RefreshProperties.All)> _
    Public Property IDColumnIndex() As Integer
        Get
            Return m_intIDColumnIndex
        End Get
        Set(ByVal Value As Integer)
            m_intIDColumnIndex = Value

            'When column index is set, set name to Nothing
            If Value >= 0 Then
                ' A negative index keeps any name that was set. Zero or above clears the name, so
                ' lookups go by position.
                m_strIDColumnName = Nothing
            End If
        End Set
    End Property

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Applies settings to UltraGrid
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub SetGrid(ByVal ugGrid As UltraGrid)
        ugGrid.ContextMenuStrip = cmsCopy
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Removes settings from UltraGrid
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub RemoveGrid(ByVal ugGrid As UltraGrid)
        ugGrid.ContextMenuStrip = Nothing
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Populates the grid with the data provided, and 
    ''' reselectes the previously selected ID.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub Populate(ByVal dsData As DataSet)
        ' After rebinding, the row whose ID equals the stored ID is activated. While
        ' m_intSelectedID is still -1, only a row with ID -1 can match.
        Dim urCheck As UltraGridRow

        Try
            'Make sure grid is defined
            If m_ugGrid IsNot Nothing Then
                'Set flag
                m_blnPopulating = True

                'Bind grid
                If dsData IsNot Nothing Then
                    m_ugGrid.DataSource = dsData
                Else
                    m_ugGrid.DataSource = dsData
                End If

                m_ugGrid.DataBind()

                'Check each row to see if it's the original selection
                For Each urCheck In m_ugGrid.Rows
                    'If it is, select it.
                    Try
                        If (m_strIDColumnName IsNot Nothing AndAlso CInt(urCheck.Cells(m_strIDColumnName).Value) = m_intSelectedID) OrElse _
                                (m_intIDColumnIndex >= 0 AndAlso CInt(urCheck.Cells(m_intIDColumnIndex).Value) = m_intSelectedID) _
                            Then
                            ' Every matching row is activated in turn, so the last match ends up
                            ' active.
                            urCheck.Activated = True
                        End If
                    Catch ex As Exception
                    End Try
                Next urCheck

                'Reset flag
                m_blnPopulating = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Stores the currently selected ID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub ugDisplay_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ugGrid.AfterRowActivate
        ' Activations raised while Populate rebinds do not overwrite the stored ID. The one
        ' exception is when no ID is stored yet (-1), so the first activated row is still
        ' captured.
        Try
            'If not populating the grid, store SelectedID
            If Not m_blnPopulating Or m_intSelectedID = -1 Then
                If m_strIDColumnName IsNot Nothing Then
                    ' The column name wins over the index when both could apply. The cell value
                    ' must convert to Integer.
                    m_intSelectedID = CInt(m_ugGrid.ActiveRow.Cells(m_strIDColumnName).Value)
                ElseIf m_intIDColumnIndex >= 0 Then
                    m_intSelectedID = CInt(m_ugGrid.ActiveRow.Cells(m_intIDColumnIndex).Value)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Cancels context menu display if no rows are displayed
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub cmsCopy_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsCopy.Opening
        'Cancel display of menu if there is no group data
        If m_ugGrid.Rows.Count = 0 OrElse _
            m_ugGrid.Selected.Rows.Count = 0 _
                Then
            ' The menu opens only when the grid has rows and at least one row is selected.
            e.Cancel = True
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Copies the selected rows to the clipboard
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        ' Builds tab-separated text. The first line holds the captions of the visible band-0
        ' columns. Each selected row then adds one line of its visible cells, for example
        ' "Name<tab>Total" followed by "Acme<tab>12.50".
        Dim sbCopy As New System.Text.StringBuilder
        Dim sbCopyHeader As New System.Text.StringBuilder
        Dim blnFirst As Boolean
        Dim ugCol As UltraGridColumn
        Dim ugRow As UltraGridRow
        Dim ugCell As UltraGridCell

        ' blnFirst puts a tab only between values, so no line starts with a tab.
        blnFirst = True

        'Create the header row
        For Each ugCol In m_ugGrid.DisplayLayout.Bands(0).Columns
            If Not ugCol.Hidden Then
                If Not blnFirst Then
                    sbCopyHeader.Append(vbTab)
                End If

                sbCopyHeader.Append(ugCol.Header.Caption)
                blnFirst = False
            End If
        Next ugCol

        'Append the header to the data
        sbCopy.AppendLine(sbCopyHeader.ToString)

        'Add each selected row
        For Each ugRow In m_ugGrid.Selected.Rows
            blnFirst = True
            ' sbCopyHeader is reused here as the buffer for one row.
            sbCopyHeader = New System.Text.StringBuilder

            For Each ugCell In ugRow.Cells
                If Not ugCell.Column.Hidden Then
                    If Not blnFirst Then
                        sbCopyHeader.Append(vbTab)
                    End If

                    ' Text copies what the cell displays, not its underlying Value.
                    sbCopyHeader.Append(ugCell.Text)
                    blnFirst = False
                End If
            Next ugCell

            sbCopy.AppendLine(sbCopyHeader.ToString)
        Next ugRow

        'Clear existing data from clipboard
        Clipboard.Clear()

        'Copy the data
        Clipboard.SetText(sbCopy.ToString)
    End Sub

End Class
