''' <summary>
''' Picks a date range and, on the explorer-bar item "Open", puts the quote-details report name and
''' range into shared globals before showing a report viewer modally.
''' </summary>
Public Class frmReportQuote
    Private Sub frmReportQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtPkStartDate.Value = Today.AddDays(-7)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim frm As frmCrystalReportViewer
        Dim strValue As String
        Try

            strValue = e.Item.Text

            Select Case strValue
                Case "Open"
                    g_strReportFileName = "rptQuoteDetails.rpt"
                    ' Fixed times make the range cover whole days, from midnight on the start day
                    ' through 23:59:59 on the end day.
                    g_dStartDate = Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00")
                    g_dEndDate = Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59")

                    frm = New frmCrystalReportViewer
                    ' ShowDialog blocks until the viewer closes, so Dispose runs only after the
                    ' user is done with it.
                    frm.ShowDialog()
                    frm.Dispose()
            End Select
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
End Class
