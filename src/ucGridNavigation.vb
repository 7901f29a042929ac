''' <summary>
''' A navigation bar for an attached UltraGrid: four buttons move the grid's active row to the
''' first, previous, next or last row, and a text box shows the position as "n of total". Each
''' button handler moves the row only when the grid has more than one row, then calls InitNavBox,
''' which re-enables every button and disables those that cannot move further from the current row.
''' Setting MyGrid also calls InitNavBox.
''' </summary>
Public Class ucGridNavigation
    Private grid As Infragistics.Win.UltraWinGrid.UltraGrid

    Public Property MyGrid() As Infragistics.Win.UltraWinGrid.UltraGrid
        Get
            Return Me.grid
        End Get
        Set(ByVal Value As Infragistics.Win.UltraWinGrid.UltraGrid)
            Me.grid = Value
            If Not IsNothing(Me.grid) Then Me.InitNavBox()
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Unlike setting MyGrid, this constructor does not call InitNavBox, so the buttons and
    ''' location text keep their designer state until a button is clicked or MyGrid is set.
    ''' </summary>
    Public Sub New(ByRef grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        InitializeComponent()
        Me.grid = grid
    End Sub

    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' With zero or one row nothing moves, and any exception is swallowed without changing
            ' the buttons.
            If grid.Rows.Count > 1 Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                InitNavBox()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If grid.Rows.Count > 1 Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveRow)
                InitNavBox()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If grid.Rows.Count > 1 Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowRow)
                InitNavBox()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If grid.Rows.Count > 1 Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                InitNavBox()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub InitNavBox()
        ' Every button starts enabled and the edge checks below disable some; with 5 rows and the
        ' active row at index 4, 4 + 1 >= 5 disables Next and Final only.
        btnGridPrevious.Enabled = True
        btnGridNext.Enabled = True
        btnGridStart.Enabled = True
        btnGridFinalRecord.Enabled = True
        If Not IsNothing(Me.grid) And IsNothing(grid.ActiveRow) Then
            ' With no active row, the first row is activated so the position text has a row to
            ' report.
            If grid.Rows.Count > 0 Then
                grid.ActiveRow = grid.Rows(0)
            End If
        End If
        If Not IsNothing(grid.ActiveRow) Then
            If grid.ActiveRow.Index = 0 Then
                btnGridPrevious.Enabled = False
                btnGridStart.Enabled = False
            End If
            If grid.ActiveRow.Index + 1 >= grid.Rows.Count Then
                btnGridNext.Enabled = False
                btnGridFinalRecord.Enabled = False
            End If
            ' Index is zero-based, so index 2 of 5 rows shows "3 of 5".
            txtGridLocation.Text = grid.ActiveRow.Index + 1 & " of " & grid.Rows.Count
        End If
    End Sub
End Class
