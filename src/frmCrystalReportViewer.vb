' On load, shows the report whose file name is held in ApplicationVariables.g_strReportFileName,
' resolved against the application path. That value must be set before the form opens, and any
' load error goes to ExceptionHandler.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmCrystalReportViewer

    Private Sub frmCrystalReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            crvReport.ReportSource = clsGeneralMethods.LoadReportDocument(System.IO.Path.Combine(clsGeneralMethods.GetAppPath(), ApplicationVariables.g_strReportFileName))
            crvReport.Refresh()
        Catch ex As System.Exception
            ExceptionHandler(ex)
        End Try

    End Sub

End Class
