Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ValtatiaQuoteBusinessFramework
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

Public Class frmReportForecast

    Private Sub frmReportForecast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default range runs from three months back to three months ahead.
        dtPkStartDate.Value = Today.AddMonths(-3)
        dtPkEndDate.Value = Today.AddMonths(3)

        PopulateGrouping()
    End Sub

    ''' <summary>
    ''' Four fixed rows, each linking a grouping name to its report file. The first row becomes the
    ''' default selection.
    ''' </summary>
    Private Sub PopulateGrouping()
        Dim dataTable As New DataTable
        Dim dataSet As New DataSet
        Dim dataRow As DataRow

        dataTable.Columns.Add(New DataColumn("GroupingName", GetType(String)))
        dataTable.Columns.Add(New DataColumn("GroupingFile", GetType(String)))

        dataRow = dataTable.NewRow
        dataRow("GroupingName") = "Month/Success"
        dataRow("GroupingFile") = "rptForecastByMonthPercentReport.rpt"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow
        dataRow("GroupingName") = "Success/Month"
        dataRow("GroupingFile") = "rptForecastByPercentMonthReport.rpt"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow
        dataRow("GroupingName") = "Week/Success"
        dataRow("GroupingFile") = "rptForecastByWeekPercentReport.rpt"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow
        dataRow("GroupingName") = "Success/Week"
        dataRow("GroupingFile") = "rptForecastByPercentWeekReport.rpt"
        dataTable.Rows.Add(dataRow)

        dataSet.Tables.Add(dataTable)

        'Display the GroupingName in the combo
        cmbGrouping.DisplayMember = "GroupingName"

        'Set the ValueMember of the combo to the GroupingFile
        cmbGrouping.ValueMember = "GroupingFile"

        'Bind the UltraCombo to the DataSet using the DataSource property
        cmbGrouping.DataSource = dataSet

        'Select the first row in the UltraCombo
        cmbGrouping.SelectedRow = cmbGrouping.Rows(0)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try

            ' This matches the item's Text, so renaming "Open" in the designer stops the report
            ' from opening.
            Select Case e.Item.Text
                Case "Open"
                    ' Value is the .rpt file name from ValueMember, not the text shown to the
                    ' user.
                    g_strReportFileName = CType(cmbGrouping.Value, String)
                    ' Start is cut to midnight and end is pushed to 23:59:59, so the whole of the
                    ' picked end day falls inside the range.
                    g_dStartDate = CType(Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00"), Date)
                    g_dEndDate = CType(Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59"), Date)

                    Dim frmCrystal As New frmCrystalReportViewer
                    frmCrystal.ShowDialog()
                    frmCrystal.Dispose()
            End Select
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Bands(0) is the table built in PopulateGrouping, so its column names must match the ones set
    ''' there.
    ''' </summary>
    Private Sub cmbGrouping_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGrouping.InitializeLayout
        With cmbGrouping.DisplayLayout
            'Hide all of the columns but the GroupingName.
            .Bands(0).Columns("GroupingFile").Hidden = True

            'Set the MinWidth and MaxWidth of the GroupingName column so it has the same
            'width as the UltraCombo
            .Bands(0).Columns("GroupingName").MinWidth = cmbGrouping.Width
            ' Equal Min and Max widths keep the name column as wide as the combo.
            .Bands(0).Columns("GroupingName").MaxWidth = cmbGrouping.Width

            'Set the width of the column to the width of the UltraCombo
            .Bands(0).Columns("GroupingName").Width = cmbGrouping.Width

            'Prevent the columns' headers from displaying
            .Bands(0).ColHeadersVisible = False

            'Change the Caption of the GroupingName column
            .Bands(0).Columns("GroupingName").Header.Caption = "Grouping"


        End With
    End Sub

End Class
