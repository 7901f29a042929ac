' Stand-in for CrystalDecisions.CrystalReports.Engine.ReportDocument (Crystal Reports for Visual
' Studio). It does not read .rpt layouts: a report is its file name plus the DataSet given to
' SetDataSource, rendered as plain text lines. ExportToDisk writes those lines as a PDF, and
' CrystalReportViewer shows them.

Imports System.Collections.Generic
Imports System.Data
Imports System.IO

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private m_strFileName As String
        Private m_dsData As DataSet

        ''' <summary>Opens a report file. Like the real one, it fails when the file is not there.</summary>
        Public Sub Load(ByVal filename As String)
            If String.IsNullOrEmpty(filename) OrElse Not File.Exists(filename) Then
                Throw New LoadSaveReportException("Load report failed.", New FileNotFoundException("Invalid report file path.", filename))
            End If
            m_strFileName = filename
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            m_dsData = dataSet
        End Sub

        ''' <summary>Writes the report's rendering to fileName (PortableDocFormat: a PDF of text lines).</summary>
        Public Sub ExportToDisk(ByVal formatType As CrystalDecisions.Shared.ExportFormatType, ByVal fileName As String)
            If m_strFileName Is Nothing Then
                Throw New InvalidOperationException("Load report failed.")
            End If
            If formatType <> CrystalDecisions.Shared.ExportFormatType.PortableDocFormat Then
                Throw New NotSupportedException("Export format " & formatType.ToString() & " is not supported.")
            End If
            File.WriteAllBytes(fileName, SimplePdf.Build(RenderLines()))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            m_dsData = Nothing
            m_strFileName = Nothing
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' The rendering: the report's file name, then for each table of the data source its name,
        ''' its column names and every row as "column: value" lines.
        ''' </summary>
        Friend Function RenderLines() As List(Of String)
            Dim lstLines As New List(Of String)

            lstLines.Add("Report: " & If(m_strFileName Is Nothing, "(none loaded)", Path.GetFileName(m_strFileName)))
            If m_dsData Is Nothing Then
                lstLines.Add("(no data source)")
                Return lstLines
            End If
            lstLines.Add("Data source: " & m_dsData.DataSetName)

            For Each dtTable As DataTable In m_dsData.Tables
                lstLines.Add("")
                lstLines.Add(String.Format("Table {0}: {1} row(s)", dtTable.TableName, dtTable.Rows.Count))

                Dim lstNames As New List(Of String)
                For Each dcColumn As DataColumn In dtTable.Columns
                    lstNames.Add(dcColumn.ColumnName)
                Next
                lstLines.Add("Columns: " & String.Join(", ", lstNames.ToArray()))

                Dim intRow As Integer = 0
                For Each drRow As DataRow In dtTable.Rows
                    If drRow.RowState = DataRowState.Deleted Then Continue For
                    intRow += 1
                    lstLines.Add(String.Format("Row {0}", intRow))
                    For Each dcColumn As DataColumn In dtTable.Columns
                        lstLines.Add("  " & dcColumn.ColumnName & ": " & FormatValue(drRow(dcColumn)))
                    Next
                Next
            Next

            Return lstLines
        End Function

        Private Shared Function FormatValue(ByVal objValue As Object) As String
            If objValue Is Nothing OrElse TypeOf objValue Is DBNull Then Return ""
            If TypeOf objValue Is Byte() Then Return String.Format("<{0} bytes>", DirectCast(objValue, Byte()).Length)
            ' Line breaks inside a value would break the one-line-per-column layout.
            Return Convert.ToString(objValue).Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

    End Class

End Namespace
