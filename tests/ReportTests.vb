Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Reports: Quote Report, Quote Report By Employee, Referral Report, Quote Conversion Timeframe
''' and Quote Forecast in each grouping. Each opens the
''' report viewer on the chosen dates, which shows the active quotes of that period: from the
''' start of the first day to the end of the last.
''' </summary>
<Collection("Database")>
Public Class ReportTests
    ''' <summary>
    ''' The tag is "R" followed by the first 8 hex digits of a new GUID. Every item type, item,
    ''' quote number and contact name this class creates contains it, so the tests can pick out
    ''' their own rows in the shared database.
    ''' </summary>
    Private ReadOnly m_strTag As String = "R" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly m_lngItemID As Long

    ''' <summary>
    ''' xUnit builds a new instance for each test. Each test therefore gets its own item type, item
    ''' and the five quotes A to E.
    ''' </summary>
    Public Sub New(ByVal objServer As clsTestServer)
        clsDatabaseFunctions.ItemTypeInsert("Type " & m_strTag)
        ' Finds the new type's ID by filtering the full type list on its tagged name. The (0)
        ' throws if the insert produced no row.
        Dim lngTypeID As Long = CLng(clsDatabaseFunctions.ItemTypeGetDataset().Tables(0).Select("ItemTypeName = 'Type " & m_strTag & "'")(0)("ItemTypeID"))
        clsDatabaseFunctions.ItemInsert(m_strTag, lngTypeID, 10D, "Report item", 1, "", 1, 1, True, False)
        m_lngItemID = CLng(clsDatabaseFunctions.ItemGetDatasetByItemCode(m_strTag).Tables(0).Rows(0)("ItemID"))

        ' The period is 5 to 9 March 2001.
        NewQuote("A", New Date(2001, 3, 5, 0, 0, 0), True)
        ' B is at 23:30 on the last day. It is inside the period only because the period runs to
        ' the end of that day.
        NewQuote("B", New Date(2001, 3, 9, 23, 30, 0), True)
        ' C is 30 seconds into the day after the period, so it is just outside it.
        NewQuote("C", New Date(2001, 3, 10, 0, 0, 30), True)
        ' D falls in the middle of the period but is inactive, so it must be left out.
        NewQuote("D", New Date(2001, 3, 7, 12, 0, 0), False)
        ' E is one minute before the period starts. Of the five quotes, only A and B are expected
        ' in the report.
        NewQuote("E", New Date(2001, 3, 4, 23, 59, 0), True)
    End Sub

    ''' <summary>A quote of the seeded company, contact, stage, referral, payment and trading name
    ''' with one item in one section (the report lists quotes that have items).</summary>
    Private Sub NewQuote(ByVal strSuffix As String, ByVal dtQuote As Date, ByVal blnActive As Boolean, Optional ByVal intEmployeeContactID As Integer = 1)
        ' The quote number is the tag plus the suffix, for example tag & "A". The last argument
        ' sets whether the quote is active, and the employee contact ID defaults to 1.
        clsDatabaseFunctions.QuoteInsert(m_strTag & strSuffix, "Quote " & strSuffix, dtQuote, DBNull.Value, 0D, DBNull.Value, "", False, False, False, 10D, 0D, 1, "", "", 1, 1, 1, "", 1, 1, intEmployeeContactID, blnActive)
        ' Reads the new quote's ID back by its number through a parameterised query.
        Dim lngQuoteID As Long = CLng(SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, "SELECT QuoteID FROM qQuote WHERE QuoteNo = @QuoteNo", New SqlClient.SqlParameter("@QuoteNo", m_strTag & strSuffix)).Tables(0).Rows(0)(0))
        Dim lngSectionID As Long = clsDatabaseFunctions.QuoteSectionInsert(m_strTag & strSuffix, "Section", 20.0)
        ' Links one unit of the seeded item to the quote and its new section, so the quote has an
        ' item.
        clsDatabaseFunctions.QuoteItemInsert("Report item", 10D, 2, m_lngItemID, lngQuoteID, lngSectionID, 1)
    End Sub

    ''' <summary>By Employee with one employee chosen keeps only the quotes of that employee.</summary>
    <Fact>
    Public Sub QuoteReportByEmployeeListsOnlyTheChosenEmployeesQuotes()
        ' Adds a second employee whose name contains the tag, so the lookup below finds exactly
        ' this test's contact.
        clsDatabaseFunctions.ContactInsert("E" & m_strTag, "Sales", "Other" & m_strTag, "Employee", "", "", "", "", "", "", "", True, 1, 1, 0, Nothing)
        Dim intOther As Integer = CInt(clsDatabaseFunctions.ContactGetDataset("1", "E" & m_strTag, "", "").Tables(0).Rows(0)("ContactID"))
        ' F is active and dated inside the period, so only the employee filter can keep it out of
        ' the report.
        NewQuote("F", New Date(2001, 3, 6, 0, 0, 0), True, intOther)
        Dim strShown As String = ""
        Using frmReport As New frmReportQuoteByEmployee
            frmReport.Show()
            frmReport.dtPkStartDate.Value = New Date(2001, 3, 5)
            frmReport.dtPkEndDate.Value = New Date(2001, 3, 9)
            ' Chooses employee contact 1. The Text check confirms that this ID is shown as
            ' "Admin".
            frmReport.cmbEmployee.Value = 1
            Assert.Equal("Admin", frmReport.cmbEmployee.Text)
            ' Single throws unless the first group has exactly one item named "Open".
            Dim objOpen As UltraExplorerBarItem = frmReport.UltraExplorerBar1.Groups(0).Items.Cast(Of UltraExplorerBarItem)().Single(Function(i) i.Text = "Open")
            ' The click handler is called directly. The lambda receives the dialog it opens,
            ' copies the report text and closes the dialog so the call can return.
            RunAnsweringDialogs(Sub() CallHandler(frmReport, "UltraExplorerBar1_ItemClick", New ItemEventArgs(objOpen)), ,
                Sub(frmDialog)
                    strShown = frmDialog.Controls.Find("txtReport", True)(0).Text
                    frmDialog.Close()
                End Sub)
        End Using
        ' Each quote appears in the report text as a line of the form "  QuoteNo: " followed by
        ' its number.
        Assert.Contains("  QuoteNo: " & m_strTag & "A", strShown)
        Assert.DoesNotContain("  QuoteNo: " & m_strTag & "F", strShown)
    End Sub

    ''' <summary>
    ''' Each row gives the form type, the forecast grouping row to select (-1 for forms without a
    ''' grouping) and the report file name the viewer must show first.
    ''' </summary>
    <Theory>
    <InlineData(GetType(frmReportQuote), -1, "rptQuoteDetails.rpt")>
    <InlineData(GetType(frmReportQuoteByEmployee), -1, "rptQuoteByEmployee.rpt")>
    <InlineData(GetType(frmReportReferral), -1, "rptReferral.rpt")>
    <InlineData(GetType(frmReportConversionTimeframe), -1, "rptTimeframeReport.rpt")>
    <InlineData(GetType(frmReportForecast), 0, "rptForecastByMonthPercentReport.rpt")>
    <InlineData(GetType(frmReportForecast), 1, "rptForecastByPercentMonthReport.rpt")>
    <InlineData(GetType(frmReportForecast), 2, "rptForecastByWeekPercentReport.rpt")>
    <InlineData(GetType(frmReportForecast), 3, "rptForecastByPercentWeekReport.rpt")>
    Public Sub ReportOpensTheViewerOnTheActiveQuotesOfThePeriod(ByVal tpForm As Type, ByVal intGrouping As Integer, ByVal strReport As String)
        Dim strShown As String = ""
        Using frmReport As Form = CType(Activator.CreateInstance(tpForm), Form)
            frmReport.Show()
            ' The start is set to 13:00 and the end to 08:00. A (00:00 on the 5th) and B (23:30 on
            ' the 9th) are still expected, which shows that the times of day are ignored in favour
            ' of whole days.
            CType(frmReport.Controls.Find("dtPkStartDate", True)(0), DateTimePicker).Value = New Date(2001, 3, 5, 13, 0, 0)
            CType(frmReport.Controls.Find("dtPkEndDate", True)(0), DateTimePicker).Value = New Date(2001, 3, 9, 8, 0, 0)
            If intGrouping >= 0 Then
                Dim frmForecast As frmReportForecast = CType(frmReport, frmReportForecast)
                ' The cast only runs for frmReportForecast rows, because only they have a grouping
                ' of 0 or more.
                frmForecast.cmbGrouping.SelectedRow = frmForecast.cmbGrouping.Rows(intGrouping)
            End If
            Dim uebBar As UltraExplorerBar = CType(frmReport.Controls.Find("UltraExplorerBar1", True)(0), UltraExplorerBar)
            Dim objOpen As UltraExplorerBarItem = uebBar.Groups(0).Items.Cast(Of UltraExplorerBarItem)().Single(Function(i) i.Text = "Open")
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(
                Sub() CallHandler(frmReport, "UltraExplorerBar1_ItemClick", New ItemEventArgs(objOpen)), ,
                Sub(frmDialog)
                    strShown = frmDialog.Controls.Find("txtReport", True)(0).Text
                    frmDialog.Close()
                End Sub)
            ' The list returned by RunAnsweringDialogs holds the messages shown during the click.
            ' It must be empty, meaning no message was raised.
            Assert.Empty(lstMessages)
        End Using

        ' Splitting on both CR and LF and dropping empty entries turns CRLF line ends into clean
        ' lines with no blanks.
        Dim strLines() As String = strShown.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("Report: " & strReport, strLines(0))
        ' Substring(11) removes the 11-character prefix "  QuoteNo: ", which is two spaces, eight
        ' letters and a space. Filtering on the tag skips quotes created by other tests.
        Dim strQuotes() As String = strLines.Where(Function(s) s.StartsWith("  QuoteNo: " & m_strTag)).Select(Function(s) s.Substring(11)).ToArray()
        ' The check is on order too: A, then B. C, D and E must be absent.
        Assert.Equal({m_strTag & "A", m_strTag & "B"}, strQuotes)
    End Sub
End Class
