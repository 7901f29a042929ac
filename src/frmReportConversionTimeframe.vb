''' <summary>
''' Lets the user pick a date range, then on Open stores the report file name and a day-bounded
''' range in shared globals and shows the report viewer modally.
''' </summary>
Public Class frmReportConversionTimeframe

    Private Sub frmReportQuote_Load(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles Me.Load

        'Set the default values for this form
        dtPkStartDate.Value = Today.AddDays(-7)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, _
                                            ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Try

            ' Only an item whose text is exactly Open does anything; other items fall through.
            Select Case e.Item.Text

                Case "Open"

                    'Set the report parameters
                    g_strReportFileName = "rptTimeframeReport.rpt"
                    ' Times are forced to 00:00:00 and 23:59:59, so both chosen days are covered
                    ' whole.
                    g_dStartDate = CDate(Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00"))
                    g_dEndDate = CDate(Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59"))

                    'Show the report
                    Dim frmCreportQuoteReport As New frmCrystalReportViewer
                    ' ShowDialog blocks until the viewer closes, so Dispose runs only afterward.
                    frmCreportQuoteReport.ShowDialog()
                    frmCreportQuoteReport.Dispose()

            End Select

        Catch exError As Exception

            ExceptionHandler(exError)

        End Try

    End Sub

End Class
