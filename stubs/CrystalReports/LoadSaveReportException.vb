' Stand-in for CrystalDecisions.CrystalReports.Engine.LoadSaveReportException (Crystal Reports for
' Visual Studio): what ReportDocument.Load throws when the report file can't be loaded.

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class LoadSaveReportException
        Inherits System.Exception

        Public Sub New(ByVal message As String, ByVal innerException As System.Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

End Namespace
