Imports System.IO
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Shared helpers for image conversion, report data and export, number parsing and configuration
''' backup.
''' </summary>
Public Class clsGeneralMethods

    ''' <summary>
    ''' Reads image file to byte array
    ''' </summary>
    ''' <param name="strFileName">the name and path of the file to read</param>
    ''' <returns>byte array of image</returns>
    ''' <remarks>byte array of images can be stored in database</remarks>
    Public Shared Function ReadImageToByteArray(ByVal strFileName As String) As Byte()
        Dim fsFileStream As System.IO.FileStream = Nothing
        Dim byPicture() As Byte
        Dim nLength As Integer

        Try
            ' FileMode.Open requires the file to exist. On any failure the handler is called and
            ' byPicture is returned as Nothing.
            fsFileStream = New FileStream(strFileName, FileMode.Open)

            Dim info As FileInfo = New FileInfo(strFileName)
            Dim numBytes As Long = info.Length
            ' Convert.ToInt32 throws for files over Int32.MaxValue bytes (about 2 GB), so such
            ' files go to the handler.
            nLength = Convert.ToInt32(numBytes)

            ' ReDim x(n - 1) gives n elements. An empty file gives a zero-length array.
            ReDim byPicture(nLength - 1)

            fsFileStream.Read(byPicture, 0, nLength)

        Catch ex As Exception
            ExceptionHandler(ex)

        Finally
            If fsFileStream IsNot Nothing Then fsFileStream.Close()
        End Try

        Return byPicture
    End Function

    ''' <summary>
    ''' Gets image from byte array
    ''' </summary>
    ''' <param name="bytePicture">byte array of picture to get</param>
    ''' <returns>image</returns>
    ''' <remarks>image picked from database</remarks>
    Public Shared Function GetImageFromByteArray(ByVal bytePicture As Byte()) As Image
        Dim imgToReturn As Drawing.Image
        Dim msMemoryStream As MemoryStream


        ' A Nothing array makes the MemoryStream constructor throw. The handler is then called and
        ' Nothing is returned.
        Try
            msMemoryStream = New MemoryStream(bytePicture)
            ' The stream is closed below, so the image is copied off it.
            imgToReturn = New Bitmap(Image.FromStream(msMemoryStream))

        Catch ex As Exception
            ExceptionHandler(ex)

        Finally
            If msMemoryStream IsNot Nothing Then
                msMemoryStream.Close()
                msMemoryStream.Dispose()
            End If
        End Try

        Return imgToReturn
    End Function

    Public Shared Function ExportQuoteReportToDisk() As Boolean
        Dim rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Dim strExportPath As String

        Try
            strExportPath = clsDatabaseFunctions.ConfigurationGetValue("Report PDF Path")
            ' A Nothing path skips creation here. Path.Combine below then throws, and the export
            ' returns False.
            If strExportPath IsNot Nothing AndAlso Not System.IO.Directory.Exists(strExportPath) Then
                System.IO.Directory.CreateDirectory(strExportPath)
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
            Return False
        End Try

        Try
            rptDocument = LoadReportDocument(Path.Combine(GetAppPath(), "rptQuotePreview.rpt"))
            ' Characters not allowed in file names are replaced, so a quote name "A/B" is saved as
            ' "A_B.pdf".
            rptDocument.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Path.Combine(strExportPath, SanitizeFileName(ApplicationVariables.g_strQuoteName & ".pdf")))
            rptDocument.Dispose()
            rptDocument = Nothing
        Catch ex As Exception
            ExceptionHandler(ex)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Summary: instantiates a new report document based on the given "Reports" table row
    ''' and sets a data source.  Handles ReportDocument disposal such that the caller
    ''' is responsible for this after the CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' object is returned
    ''' Parameters:
    '''		drReport: contains a reference to a "Reports" table record
    '''         it also contains a field named "SubReportCount", most reports are required to set this
    '''         value (available in the accompanying select query).  There are cases where subreports will 
    '''         not contain records.  This value is used to determine if a reports source has records and 
    '''         that format is not being selected
    ''' Returns: reference to an instantiated  CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' 
    ''' </summary>
    ''' <param name="strReportFile">is the name of the report to be created</param>
    ''' <returns>reference to an instantiated  CrystalDecisions.CrystalReports.Engine.ReportDocument</returns>
    ''' <remarks></remarks>
    Public Shared Function LoadReportDocument(ByVal strReportFile As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim cryRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim fiReport As FileInfo

        cryRpt.Load(strReportFile)

        fiReport = New FileInfo(strReportFile)

        ' Matching uses only the file name and is case-sensitive, so the folder the report sits in
        ' does not affect which data source is set.
        Select Case fiReport.Name
            Case "rptQuotePreview.rpt"
                ' A single-quote report built from g_lngQuoteID.
                cryRpt.SetDataSource(GetQuoteReportData(ApplicationVariables.g_lngQuoteID))

            Case "rptQuoteDetails.rpt", "rptTimeframeReport.rpt", "rptReferral.rpt", "rptForecastByMonthPercentReport.rpt", "rptForecastByPercentMonthReport.rpt", "rptForecastByWeekPercentReport.rpt", "rptForecastByPercentWeekReport.rpt"
                ' Date-range reports pass False, so dtItem stays empty for them.
                cryRpt.SetDataSource(GetQuoteReportData(ApplicationVariables.g_dStartDate, ApplicationVariables.g_dEndDate, False))


            Case "rptQuoteByEmployee.rpt"
                ' With an employee chosen, only the quotes of that employee's first name are kept.
                Dim dsReport As dsQuoteItemsReport = GetQuoteReportData(ApplicationVariables.g_dStartDate, ApplicationVariables.g_dEndDate, False)
                For Each drQuote As DataRow In dsReport.dtQuote.Select()
                    If ApplicationVariables.g_strEmployeeFirstName <> "" AndAlso drQuote("EmployeeContactFirstName").ToString <> ApplicationVariables.g_strEmployeeFirstName Then dsReport.dtQuote.Rows.Remove(drQuote)
                Next
                cryRpt.SetDataSource(dsReport)

            Case Else
                Throw New Exception("Report """ & ApplicationVariables.g_strReportFileName & """ is not supported.")
        End Select

        Return cryRpt

    End Function

    ''' <summary>
    ''' Gets Quote Report Data
    ''' </summary>
    ''' <param name="lngQuoteID">Quote ID</param>
    ''' <returns>Report data set</returns>
    ''' <remarks></remarks>
    Private Shared Function GetQuoteReportData(ByVal lngQuoteID As Long) As dsQuoteItemsReport
        Dim dsReport As New dsQuoteItemsReport

        ' Header ID 1 links the quote rows to the single header row through ReportHeaderID.
        FillQuoteReportHeaderData(dsReport.dtHeader, 1)
        FillQuoteReportQuoteData(dsReport.dtQuote, lngQuoteID, 1)
        FillQuoteReportItemData(dsReport.dtItem, lngQuoteID)

        Return dsReport
    End Function


    ''' <summary>
    ''' Gets Quote Report Data
    ''' </summary>
    ''' <param name="dPeriodFrom">Date period start</param>
    ''' <param name="dPeriodTo">Date period end</param>
    ''' <param name="blnIncludeQuoteItems">Include Quote Items</param>
    ''' <returns>Report data set</returns>
    ''' <remarks></remarks>
    Private Shared Function GetQuoteReportData(ByVal dPeriodFrom As Date, ByVal dPeriodTo As Date, ByVal blnIncludeQuoteItems As Boolean) As dsQuoteItemsReport
        Dim dsReport As New dsQuoteItemsReport
        Dim strSQL As String = "SELECT QuoteID FROM qQuote WHERE QuoteIsActive = 1 AND QuoteDateTime >= @PeriodFrom AND QuoteDateTime <= @PeriodTo"
        Dim cmParams(1) As SqlParameter
        Dim dsResults As DataSet

        ' @PeriodFrom is sent as a date-only string (the start of the first day); @PeriodTo keeps
        ' its time, so quotes up to the end time the forms set (23:59:59) on the last day match.
        cmParams(0) = New SqlParameter("@PeriodFrom", dPeriodFrom.Date.ToString("yyyy-MM-dd"))

        cmParams(1) = New SqlParameter("@PeriodTo", dPeriodTo.ToString("yyyy-MM-dd HH:mm:ss"))

        dsResults = SQLHelper.ExecuteDataSet(ApplicationVariables.g_strConnectionString, CommandType.Text, strSQL, cmParams)

        ' The header row is added even when no quote matches, so the report always has exactly one
        ' header.
        FillQuoteReportHeaderData(dsReport.dtHeader, 1)

        If dsResults IsNot Nothing AndAlso dsResults.Tables.Count > 0 AndAlso dsResults.Tables(0).Rows.Count > 0 Then
            For Each drQuote As DataRow In dsResults.Tables(0).Rows
                FillQuoteReportQuoteData(dsReport.dtQuote, drQuote("QuoteID"), 1)
                If blnIncludeQuoteItems Then FillQuoteReportItemData(dsReport.dtItem, drQuote("QuoteID"))
            Next
        End If

        Return dsReport
    End Function

    ''' <summary>
    ''' Fills quote report's header datatable
    ''' </summary>
    ''' <param name="dtTable">Datatable to fill</param>
    ''' <param name="lngReportHeaderID">Report Header ID</param>
    ''' <remarks></remarks>
    Private Shared Sub FillQuoteReportHeaderData(ByRef dtTable As dsQuoteItemsReport.dtHeaderDataTable, ByVal lngReportHeaderID As Long)
        Dim drNew As dsQuoteItemsReport.dtHeaderRow

        drNew = dtTable.NewdtHeaderRow()
        drNew("ReportHeaderID") = lngReportHeaderID
        ' "Company Logo.png" must be in the application folder. ReadAllBytes throws otherwise, and
        ' there is no catch here.
        drNew("CompanyLogo") = File.ReadAllBytes(Path.Combine(GetAppPath(), "Company Logo.png"))
        drNew("GSTRate") = clsDatabaseFunctions.ConfigurationGetValue("GST")
        ' The period fields come from the globals, even for the single-quote report.
        drNew("PeriodFrom") = ApplicationVariables.g_dStartDate
        drNew("PeriodTo") = ApplicationVariables.g_dEndDate
        dtTable.Rows.Add(drNew)
    End Sub

    ''' <summary>
    ''' Fills quote report's quote data table
    ''' </summary>
    ''' <param name="dtTable">Datatable to fill</param>
    ''' <param name="lngQuoteID">Quote ID</param>
    ''' <remarks></remarks>
    Private Shared Sub FillQuoteReportQuoteData(ByRef dtTable As dsQuoteItemsReport.dtQuoteDataTable, ByVal lngQuoteID As Long, ByVal lngReportHeaderID As Long)
        Dim drOrig As DataRow
        Dim drNew As dsQuoteItemsReport.dtQuoteRow
        Dim dsData As DataSet
        Dim strSQL As New System.Text.StringBuilder

        strSQL.AppendLine("SELECT")
        strSQL.AppendLine("qQuote.QuoteID,qQuote.QuoteNo,qQuote.QuoteDescription,qQuote.QuoteDateTime,qQuote.QuoteMessage,qQuote.QuoteColourLetterHead,qQuote.QuotePrintTermsConditions,qQuote.QuoteIsVerbal,qQuoteItemTotal.QuoteTotal,qQuote.QuoteGST,qQuote.QuoteFreight,qQuote.QuoteProfIndemnity,qQuote.QuoteCurrencyVariation,qQuote.QuoteLostTo,qQuote.QuoteEstConversionDate,qQuote.QuoteEstSuccessRate,qQuote.QuoteActConversionDate,")
        strSQL.AppendLine("xCompanies.CompanyID AS ClientCompanyID,xCompanies.CompanyCode AS ClientCompanyCode,xCompanies.CompanyName AS ClientCompanyName,xCompanies.CompanyABN AS ClientCompanyABN,xCompanies.CompanyDate AS ClientCompanyDate,xCompanies.CompanyNote AS ClientCompanyNote,xCompanies.CompanyWebsite AS ClientCompanyWebsite,xCompanyTypes.CompanyTypeID AS ClientCompanyTypeID,xCompanyTypes.CompanyTypeName AS ClientCompanyTypeName,")
        strSQL.AppendLine("xContactClient.ContactID AS ClientContactID,xContactClient.ContactCode AS ClientContactCode,xContactClient.ContactPosition AS ClientContactPosition,xContactClient.ContactFirstName AS ClientContactFirstName,xContactClient.ContactLastName AS ClientContactLastName,xContactClient.ContactInitials AS ClientContactInitials,xContactClient.ContactPhone1 AS ClientContactPhone1,xContactClient.ContactPhone2 AS ClientContactPhone2,xContactClient.ContactMobile AS ClientContactMobile,xContactClient.ContactFax AS ClientContactFax,xContactClient.ContactEmail AS ClientContactEmail,xContactClient.ContactNote AS ClientContactNote,xContactClient.ContactPicture AS ClientContactPicture,")
        strSQL.AppendLine("xContactEmployee.ContactID AS EmployeeContactID,xContactEmployee.ContactCode AS EmployeeContactCode,xContactEmployee.ContactPosition AS EmployeeContactPosition,xContactEmployee.ContactFirstName AS EmployeeContactFirstName,xContactEmployee.ContactLastName AS EmployeeContactLastName,xContactEmployee.ContactInitials AS EmployeeContactInitials,xContactEmployee.ContactPhone1 AS EmployeeContactPhone1,xContactEmployee.ContactPhone2 AS EmployeeContactPhone2,xContactEmployee.ContactMobile AS EmployeeContactMobile,xContactEmployee.ContactFax AS EmployeeContactFax,xContactEmployee.ContactEmail AS EmployeeContactEmail,xContactEmployee.ContactNote AS EmployeeContactNote,xContactEmployee.ContactPicture AS EmployeeContactPicture,")
        strSQL.AppendLine("qStage.StageID,qStage.StageDescription,")
        strSQL.AppendLine("qReferral.ReferralID,qReferral.ReferralDescription,")
        strSQL.AppendLine("qPayment.PaymentID,qPayment.PaymentDescription,")
        strSQL.AppendLine("qTradingNames.TradingNameID,qTradingNames.TradingNameCode,qTradingNames.TradingNameDescription")
        ' Every join is INNER. A quote with no items gets no total row, and a missing company,
        ' contact, stage, referral, payment or trading name also drops the quote. QuoteTotal sums
        ' price times quantity, for example 10 x 3 + 5 x 2 = 40.
        strSQL.AppendLine("FROM qQuote INNER JOIN (SELECT qQuoteItem.QuoteID, SUM(qQuoteItem.QuoteItemPrice * qQuoteItem.QuoteItemQty) AS QuoteTotal FROM qQuoteItem WHERE qQuoteItem.QuoteID = @QuoteID GROUP BY qQuoteItem.QuoteID) qQuoteItemTotal ON qQuoteItemTotal.QuoteID = qQuote.QuoteID INNER JOIN xCompanies ON xCompanies.CompanyID = qQuote.qQuoteCustomerCompanyCompanyID INNER JOIN xCompanyTypes ON xCompanies.CompanyTypeID = xCompanyTypes.CompanyTypeID INNER JOIN xContacts xContactClient ON xContactClient.ContactID = qQuote.qCustomerContactContactID INNER JOIN xContacts xContactEmployee ON xContactEmployee.ContactID = qQuote.qEmployeeContactContactID INNER JOIN qStage ON qStage.StageID = qQuote.StageID INNER JOIN qReferral ON qReferral.ReferralID = qQuote.ReferralID INNER JOIN qPayment ON qPayment.PaymentID = qQuote.PaymentID INNER JOIN qTradingNames ON qTradingNames.TradingNameID = qQuote.TradingNameID")
        strSQL.AppendLine("WHERE qQuote.QuoteID = @QuoteID")
        dsData = sqlHelper.ExecuteDataSet(g_strConnectionString, Data.CommandType.Text, strSQL.ToString, New SqlClient.SqlParameter("@QuoteID", lngQuoteID))
        If dsData IsNot Nothing AndAlso dsData.Tables.Count > 0 AndAlso dsData.Tables(0).Rows.Count > 0 Then
            ' Only the first returned row is used.
            drOrig = dsData.Tables(0).Rows(0)

            drNew = dtTable.NewdtQuoteRow()
            ' Values are copied by column name. Columns missing from dtQuote, or values that fail
            ' to convert, are skipped and keep the row's default.
            For Each dcColumn As DataColumn In dsData.Tables(0).Columns
                Try
                    drNew(dcColumn.ColumnName) = drOrig(dcColumn.ColumnName)
                Catch ex As Exception
                    'some columnes are not mapped to dataset
                End Try
            Next
            drNew("ReportHeaderID") = lngReportHeaderID
            dtTable.Rows.Add(drNew)
        End If
    End Sub

    ''' <summary>
    ''' Fills quote report's items data table
    ''' </summary>
    ''' <param name="dtTable">Datatable to fill</param>
    ''' <param name="lngQuoteID">Quote ID</param>
    ''' <remarks></remarks>
    Private Shared Sub FillQuoteReportItemData(ByRef dtTable As dsQuoteItemsReport.dtItemDataTable, ByVal lngQuoteID As Long)
        Dim drOrig As DataRow
        Dim drNew As dsQuoteItemsReport.dtItemRow
        Dim dsData As DataSet

        ' QuoteItemTotal is price times quantity, for example 12.50 x 4 = 50. The INNER joins omit
        ' items whose item, warranty, lead time or section row is missing.
        dsData = SqlHelper.ExecuteDataSet(g_strConnectionString, Data.CommandType.Text, "SELECT qQuote.QuoteID, qQuoteItem.QuoteItemID, qQuoteItem.QuoteItemDescription, qQuoteItem.QuoteItemPrice, qQuoteItem.QuoteItemQty, qQuoteItem.QuoteItemPrice * qQuoteItem.QuoteItemQty AS QuoteItemTotal, qItem.ItemID, qItem.ItemCode, qItem.ItemIsTaxable, qWarranty.WarrantyID, qWarranty.WarrantyDescription, qLeadTime.LeadTimeID, qLeadTime.LeadTimeDescription, qQuoteSection.QuoteSectionID, qQuoteSection.QuoteSectionDesc, qQuoteSection.QuoteSectionSubTotal, qQuoteSection.QuoteSectionCode FROM qQuote INNER JOIN qQuoteItem ON qQuote.QuoteID = qQuoteItem.QuoteID INNER JOIN qItem ON qItem.ItemID = qQuoteItem.ItemID INNER JOIN qWarranty ON qItem.WarrantyID = qWarranty.WarrantyID INNER JOIN qLeadTime ON qLeadTime.LeadTimeID = qQuoteItem.qLeadLeadTimeID INNER JOIN qQuoteSection ON qQuoteSection.QuoteSectionID = qQuoteItem.QuoteSectionID WHERE qQuote.QuoteID = @QuoteID", New SqlClient.SqlParameter("@QuoteID", lngQuoteID))
        If dsData IsNot Nothing AndAlso dsData.Tables.Count > 0 AndAlso dsData.Tables(0).Rows.Count > 0 Then
            For Each drOrig In dsData.Tables(0).Rows
                drNew = dtTable.NewdtItemRow()
                For Each dcColumn As DataColumn In dsData.Tables(0).Columns
                    Try
                        drNew(dcColumn.ColumnName) = drOrig(dcColumn.ColumnName)
                    Catch ex As Exception
                        'some columns are not mapped to the dataset
                    End Try
                Next

                ' A row that cannot be added is dropped silently, and the remaining items are
                ' still added.
                Try
                    dtTable.Rows.Add(drNew)
                Catch ex As Exception
                    'Used for Quotes 16018 and 16028 - cause problems with TotalValue column
                End Try
            Next
        End If
    End Sub


    ''' <summary>
    ''' Converts string value to integer
    ''' </summary>
    ''' <param name="str">String value</param>
    ''' <returns>Integer value</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertToInteger(ByVal str As String) As Integer
        ' Any failure, whether Nothing, empty, non-numeric or out of range, returns 0, so 0 cannot
        ' be told apart from bad input. Leading and trailing spaces are allowed, so " 42 " gives
        ' 42 and "12abc" gives 0. The current culture is used.
        Dim value As Integer = 0
        Try
            value = Integer.Parse(str)
        Catch ex As Exception

        End Try
        Return value
    End Function

    ''' <summary>
    ''' Converts string value to double
    ''' </summary>
    ''' <param name="str">String value</param>
    ''' <returns>double value</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertToDouble(ByVal str As String) As Double
        ' Parsed with the current culture, so whether "1,5" or "1.5" reads as one and a half
        ' depends on the machine. Failures return 0.
        Dim value As Double = 0
        Try
            value = Double.Parse(str)
        Catch ex As Exception

        End Try
        Return value
    End Function

    ''' <summary>
    ''' Converts string value to decimal
    ''' </summary>
    ''' <param name="str">String value</param>
    ''' <returns>decimal value</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertToDecimal(ByVal str As String) As Decimal
        ' Same rules as ConvertToDouble: current culture, and 0 on any failure.
        Dim value As Decimal = 0
        Try
            value = Decimal.Parse(str)
        Catch ex As Exception

        End Try
        Return value
    End Function

    ''' <summary>
    ''' restores previous connection string values in config file
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function RestoreConfig(ByVal strApplicationFolderName As String) As Boolean
        Dim bRtn As Boolean = True
        Dim strBackupFilePath As String = ""
        Dim strConnectionString As String = ""
        Try
            ' The backup sits under LocalApplicationData\<folder> with the executable's config
            ' name, for example "App.exe.config".
            strBackupFilePath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strApplicationFolderName & "\" & Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.Location & ".config")

            If File.Exists(strBackupFilePath) Then
                ' The backup overwrites the config in the startup folder before the connection is
                ' tested, so the file is restored even if the connection then fails.
                File.Copy(strBackupFilePath, System.Windows.Forms.Application.StartupPath & "\" & Path.GetFileName(strBackupFilePath), True)
                strConnectionString = mdlConfig.GetNodeValueFromXML("configuration/appSettings", strBackupFilePath)
            End If


            ' Or evaluates both sides, so ConnectToDatabase is called even with an empty string.
            ' With no backup file the string is empty and the result is False. The global is set
            ' only when the connection succeeds.
            If Not mdlConfig.ConnectToDatabase(strConnectionString) Or strConnectionString.Length = 0 Then
                bRtn = False
            Else
                ApplicationVariables.g_strConnectionString = strConnectionString
            End If

        Catch ex As Exception
            bRtn = False
            ExceptionHandler(ex)
        End Try

        Return bRtn
    End Function

    ''' <summary>
    ''' backup values from an config file (only connection string)
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub BackUpConfig(ByVal strFolderName As String)
        Dim strFilePath As String
        Dim strBackupFolderPath As String
        ' The config file is the assembly path plus ".config".
        strFilePath = System.Reflection.Assembly.GetExecutingAssembly.Location & ".config"
        strBackupFolderPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strFolderName

        'quick save from other methods, only copies the entire config file to another directory
        Try
            ' Failures go to the handler only. The Sub returns nothing, so the caller cannot tell
            ' whether the backup was made.
            If Not Directory.Exists(strBackupFolderPath) Then Directory.CreateDirectory(strBackupFolderPath)

            If File.Exists(strFilePath) Then
                ' Overwrites any earlier copy, so only the latest backup is kept.
                File.Copy(strFilePath, strBackupFolderPath & "\" & Path.GetFileName(strFilePath), True)
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replace each one of invalid file name char with _ char and returns newely created file name
    ''' </summary>
    ''' <param name="strFileName"></param>
    ''' <returns>New sanitized filename</returns>
    ''' <remarks></remarks>
    Public Shared Function SanitizeFileName(ByVal strFileName As String) As String
        Dim strChars As New List(Of Char)
        Dim strNewFileName As String = strFileName

        ' "Quote: 5/6" becomes "Quote_ 5_6". Path separators are among the invalid characters, so
        ' the result cannot point outside the target folder. An empty name stays empty.
        strChars.AddRange(System.IO.Path.GetInvalidFileNameChars)

        For Each Item As Char In strChars
            strNewFileName = strNewFileName.Replace(Item, "_"c)
        Next

        Return strNewFileName

    End Function

    ''' <summary>
    ''' Gets Application Path
    ''' </summary>
    ''' <returns>(string) Application Path</returns>
    ''' <remarks></remarks>
    Public Shared Function GetAppPath() As String
        Dim fiAppInfo As FileInfo
        fiAppInfo = New FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' The folder of the executing assembly, not the working directory.
        Return fiAppInfo.DirectoryName
    End Function

End Class
