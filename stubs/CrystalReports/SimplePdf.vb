' Part of the Crystal Reports stand-in (CrystalDecisions.*): a minimal hand-written PDF 1.4 writer
' for ReportDocument.ExportToDisk. Text lines in Courier, A4 pages, uncompressed, so the text can
' also be read from the file itself.

Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Namespace CrystalDecisions.CrystalReports.Engine

    Friend NotInheritable Class SimplePdf

        Private Const PageWidth As Integer = 595
        Private Const PageHeight As Integer = 842
        Private Const Margin As Integer = 40
        Private Const FontSize As Integer = 9
        Private Const Leading As Integer = 11
        ' Courier glyphs are 0.6 em wide: 515 points of text width hold 95 characters at 9 points.
        Private Const MaxChars As Integer = 95

        Private Sub New()
        End Sub

        Public Shared Function Build(ByVal lines As IList(Of String)) As Byte()
            ' Long lines are wrapped, continuation lines indented.
            Dim lstWrapped As New List(Of String)
            For Each strLine As String In lines
                Dim strRest As String = If(strLine, "")
                Do While strRest.Length > MaxChars
                    lstWrapped.Add(strRest.Substring(0, MaxChars))
                    strRest = "    " & strRest.Substring(MaxChars)
                Loop
                lstWrapped.Add(strRest)
            Next

            Dim intPerPage As Integer = (PageHeight - 2 * Margin) \ Leading
            Dim lstPages As New List(Of List(Of String))
            For i As Integer = 0 To lstWrapped.Count - 1 Step intPerPage
                lstPages.Add(lstWrapped.GetRange(i, Math.Min(intPerPage, lstWrapped.Count - i)))
            Next
            If lstPages.Count = 0 Then lstPages.Add(New List(Of String))

            ' Objects: 1 catalog, 2 page tree, 3 font, then a page and its content stream per page.
            Dim lstObjects As New List(Of String)
            Dim sbKids As New StringBuilder
            For p As Integer = 0 To lstPages.Count - 1
                sbKids.AppendFormat("{0} 0 R ", 4 + 2 * p)
            Next
            lstObjects.Add("<< /Type /Catalog /Pages 2 0 R >>")
            lstObjects.Add(String.Format("<< /Type /Pages /Kids [{0}] /Count {1} >>", sbKids.ToString().Trim(), lstPages.Count))
            lstObjects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")

            For p As Integer = 0 To lstPages.Count - 1
                Dim sbContent As New StringBuilder
                sbContent.AppendFormat("BT /F1 {0} Tf {1} TL {2} {3} Td", FontSize, Leading, Margin, PageHeight - Margin - FontSize).Append(vbLf)
                For Each strLine As String In lstPages(p)
                    sbContent.Append("(").Append(Escape(strLine)).Append(") Tj T*").Append(vbLf)
                Next
                sbContent.Append("ET")
                Dim strContent As String = sbContent.ToString()

                lstObjects.Add(String.Format("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>", PageWidth, PageHeight, 5 + 2 * p))
                lstObjects.Add(String.Format("<< /Length {0} >>", strContent.Length) & vbLf & "stream" & vbLf & strContent & vbLf & "endstream")
            Next

            ' Every character written is in the range 0-255 (see Escape), so Latin-1 gives one byte
            ' per character and string lengths are byte offsets.
            Dim encLatin1 As Encoding = Encoding.GetEncoding(28591)
            Dim sbFile As New StringBuilder
            Dim lstOffsets As New List(Of Integer)
            sbFile.Append("%PDF-1.4").Append(vbLf)
            For i As Integer = 0 To lstObjects.Count - 1
                lstOffsets.Add(sbFile.Length)
                sbFile.AppendFormat("{0} 0 obj", i + 1).Append(vbLf).Append(lstObjects(i)).Append(vbLf).Append("endobj").Append(vbLf)
            Next
            Dim intXref As Integer = sbFile.Length
            sbFile.Append("xref").Append(vbLf)
            sbFile.AppendFormat("0 {0}", lstObjects.Count + 1).Append(vbLf)
            sbFile.Append("0000000000 65535 f ").Append(vbLf)
            For Each intOffset As Integer In lstOffsets
                sbFile.Append(intOffset.ToString("0000000000")).Append(" 00000 n ").Append(vbLf)
            Next
            sbFile.AppendFormat("trailer << /Size {0} /Root 1 0 R >>", lstObjects.Count + 1).Append(vbLf)
            sbFile.Append("startxref").Append(vbLf).Append(intXref).Append(vbLf).Append("%%EOF").Append(vbLf)

            Return encLatin1.GetBytes(sbFile.ToString())
        End Function

        ''' <summary>Escapes a PDF literal string; characters outside Latin-1 become "?".</summary>
        Private Shared Function Escape(ByVal strText As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In strText
                Select Case c
                    Case "("c, ")"c, "\"c
                        sb.Append("\"c).Append(c)
                    Case Else
                        If AscW(c) < 32 OrElse AscW(c) > 255 Then
                            sb.Append("?"c)
                        Else
                            sb.Append(c)
                        End If
                End Select
            Next
            Return sb.ToString()
        End Function

    End Class

End Namespace
