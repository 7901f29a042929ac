''' <summary>
''' Shows the referral report in a modal viewer when the explorer bar's "Open" item is clicked.
''' Before the viewer opens, the report file name and the picked date range are stored in shared
''' global values.
''' </summary>
Public Class frmReportReferral

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim frm As frmCrystalReportViewer
            Dim ItemKey As String = e.Item.Text

            Select Case ItemKey
                Case "Open"
                    g_strReportFileName = "rptReferral.rpt"
                    ' The start is fixed to midnight and the end to 23:59:59, so picking the same
                    ' day in both covers that whole day.
                    g_dStartDate = Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00")
                    g_dEndDate = Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59")

                    frm = New frmCrystalReportViewer()
                    frm.ShowDialog()
                    frm.Dispose()

            End Select
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub frmReportReferral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start date changes, to one week back, so the default range runs from seven days
        ' ago through whatever the end picker holds.
        dtPkStartDate.Value = Today.AddDays(-7)
    End Sub

End Class
