' Creates and edits the quote whose ID is held in g_lngQuoteID. That covers its header fields, its
' sections, its items and its follow-up notes, and it can e-mail the quote or a follow-up through
' Outlook. Sections are shown one at a time through a list of section IDs and a current index;
' every change to that list is followed by PopulateItemsDisplay and DisplaySectionCount, which
' redraw the shown section. SaveQuote does the inserting or updating and is run before each action
' that needs the quote stored, such as inserting items, previewing, e-mailing or adding
' follow-ups. After each item change, the section subtotal is summed again from the database and
' stored, and the quote total is summed from all of its items.
Imports System.Text
Imports Infragistics.Win
Imports ValtatiaQuoteBusinessFramework

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    'Section IDs in display order, and the position of the one shown
    Private m_lstSectionIDList As New List(Of Long)
    ''' <summary>
    ''' Kept in range 0 to Count - 1 whenever the list is non-empty, and reset to 0 when it empties,
    ''' because the section methods index the list with it directly.
    ''' </summary>
    Private m_intCurrentSectionIndex As Integer = 0

    'Logged-in user, the user's employee contact and that contact's company
    Private m_lngUserID As Long
    ''' <summary>
    ''' Stays 0 when the user has no contact row. m_lngUserCompanyID then also stays 0, and the
    ''' trading names are then loaded for company 0.
    ''' </summary>
    Private m_lngUserContactID As Long
    Private m_lngUserCompanyID As Long

    ''' <summary>
    ''' A percentage, so 10 means 10 per cent. It is read from the "GST" setting at load and used
    ''' both for the per-row tax in the items grid and for the total tax.
    ''' </summary>
    Private m_dblTaxPercentage As Double
    ''' <summary>
    ''' Read from the "Report PDF Path" setting just before the report is exported. EmailQuote joins
    ''' it with the sanitized quote name and ".pdf" to find the attachment.
    ''' </summary>
    Private m_strReportPDFPath As String
    ' Set only while a copy with items waits for its first save; the listed sections are then
    ' the source's and are copied to the new quote.
    Private m_blnCopySections As Boolean

    'Outlook
    Private m_objOutlookApp As Microsoft.Office.Interop.Outlook.Application
    ''' <summary>
    ''' Holds the mail item most recently created by either e-mail method; each send replaces it.
    ''' </summary>
    Private m_miEmail As Microsoft.Office.Interop.Outlook.MailItem
    ''' <summary>
    ''' True only when OpenOutlook had to start a new instance. CloseOutlook quits Outlook only in
    ''' that case, so an instance the user already had running is left open and reused by the next
    ''' send.
    ''' </summary>
    Private m_blnOutlookNeedsClose As Boolean

    'Employee details used in the e-mail signature
    Private m_strEmployeeEmail As String
    Private m_strEmployeePosition As String

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Adds up QuoteItemTotalPrice over the current section's items as stored in the database,
    ''' writes the sum back as that section's subtotal, and shows it. For example, items of 100.00
    ''' and 50.50 store and show 150.50. With no sections nothing is written and the label shows
    ''' 0.00.
    ''' </summary>
    Private Sub RecalculateSectionTotal()

        Dim decTotalAmount As Decimal = 0
        Dim drCurrentRow As DataRow

        If m_lstSectionIDList.Count > 0 Then

            ' Relies on m_intCurrentSectionIndex being a valid position in the non-empty list.
            Dim lngCurrentSectionID As Long = m_lstSectionIDList(m_intCurrentSectionIndex)
            Dim dsItems As DataSet = clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(lngCurrentSectionID)

            For Each drCurrentRow In dsItems.Tables(0).Rows

                decTotalAmount += drCurrentRow.Item("QuoteItemTotalPrice")

            Next

            ' QuoteSectionUpdate also takes the description, so the stored one is read back and
            ' passed unchanged. Unsaved text typed in txtSectionDesc is therefore not written
            ' here.
            Dim dsSectionData As DataSet = clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(lngCurrentSectionID)

            'Update the section data
            clsDatabaseFunctions.QuoteSectionUpdate( _
                lngCurrentSectionID, _
                CStr(dsSectionData.Tables(0).Rows(0)("QuoteSectionDesc")), _
                decTotalAmount)

        End If

        ' UpdateQuoteSection later converts this label text back into the subtotal it saves, so
        ' this text is the figure that gets stored there.
        Me.lblSubTotal.Text = decTotalAmount.ToString("N2")

    End Sub

    ''' <summary>
    ''' Makes a code from the employee's two initials followed by the current time to the second.
    ''' For example, first name Anna and last name Brown give "AB" followed by 14 timestamp digits.
    ''' Both name boxes must be non-empty, because Substring(0, 1) throws on an empty string. Two
    ''' calls within the same second give the same code.
    ''' </summary>
    Private Function GenerateSectionCode() As String

        Dim strEmployeeFirstName As String = cmbEmployeeFirstName.Text
        Dim strEmployeeLastName As String = txtEmployeeLastName.Text
        Dim strPrefix As String = strEmployeeFirstName.Substring(0, 1) & strEmployeeLastName.Substring(0, 1)

        Dim strSectionCode As String = strPrefix & Now.ToString("yyyyMMddHHmmss")

        Return strSectionCode

    End Function

    ''' <summary>
    ''' Builds a number from the trading name's code, the date as yyMMdd, the employee's initials
    ''' and the day's sequence number. For example, code "TN", initials "AB" and three quotes
    ''' already made today give "TN", six date digits, then "AB4".
    ''' </summary>
    Private Function GenerateQuoteNo() As String
        ' Without both an employee and a trading name there is nothing to build from, so an empty
        ' number is returned.
        If cmbEmployeeFirstName.Value Is Nothing Or cmbTradingName.Value Is Nothing Then
            Return String.Empty
        End If
        Dim dsTradingName As DataSet = clsDatabaseFunctions.TradingNamesGetDatasetByTradingNameID(cmbTradingName.Value)
        Dim strPrefix As String, strQuoteNo As String
        Dim strTradingNameCode As String = CStr(dsTradingName.Tables(0).Rows(0)("TradingNameCode"))

        strPrefix = cmbEmployeeFirstName.Text.Substring(0, 1) & txtEmployeeLastName.Text.Substring(0, 1)

        strQuoteNo = strTradingNameCode & Convert.ToDateTime(Now).ToString("yyMMdd") & strPrefix & GetQuoteSequence()
        Return strQuoteNo

    End Function

    ''' <summary>
    ''' Counts the quotes QuoteGetAllQuoteID returns between today's midnight and tomorrow's
    ''' midnight, then adds one, so the first quote of a day gets 1.
    ''' </summary>
    Private Function GetQuoteSequence() As Integer

        Dim dtmToday As Date = Now.Date

        Dim dsQuotes As DataSet = clsDatabaseFunctions.QuoteGetAllQuoteID( _
                dtmToday, _
                dtmToday.AddDays(1))

        Return dsQuotes.Tables(0).Rows.Count + 1

    End Function

    ''' <summary>
    ''' Tries first to attach to a running Outlook. GetObject with no path raises an error when none
    ''' is running, and that error is swallowed here. If that fails, a new instance is started and
    ''' marked for closing. An instance kept from an earlier call is reused without either attempt.
    ''' Returns True when an application object is held.
    ''' </summary>
    Private Function OpenOutlook() As Boolean
        If m_objOutlookApp Is Nothing Then
            Try
                m_objOutlookApp = GetObject(, "Outlook.Application")
                m_blnOutlookNeedsClose = False
            Catch ex As Exception
            End Try
        End If

        If m_objOutlookApp Is Nothing Then
            Try
                m_objOutlookApp = New Microsoft.Office.Interop.Outlook.ApplicationClass
                m_blnOutlookNeedsClose = True
                ' Lets the form handle pending messages while the new Outlook instance starts.
                Application.DoEvents()
            Catch ex As Exception
            End Try
        End If

        Return Not (m_objOutlookApp Is Nothing)

    End Function

    ''' <summary>
    ''' An instance that was attached to rather than started stays in m_objOutlookApp and is reused
    ''' on the next call to OpenOutlook.
    ''' </summary>
    Private Sub CloseOutlook()
        If m_blnOutlookNeedsClose Then
            m_objOutlookApp.Quit()
            m_objOutlookApp = Nothing
        End If
    End Sub

#Region "Email Quote"

    ''' <summary>
    ''' Puts the message text into the HTML signature template named by the "Email Signature"
    ''' setting. A missing setting or any error in reading or parsing returns an empty string. The
    ''' mail item then gets an empty HTML body, without the message text either, since that text is
    ''' only carried inside the template.
    ''' </summary>
    Private Function GetQuoteBodyHtml(ByVal strEmailContent As String) As String

        Try

            'Get email signature
            Dim filePath As String = clsDatabaseFunctions.ConfigurationGetValue("Email Signature")

            If filePath Is Nothing Then
                Return String.Empty
            End If

            ' The whole template is read as text; the template's own markup wraps the body and
            ' signature.
            Dim contents As String = System.IO.File.ReadAllText(filePath)

            Dim strParsedContent As String = ParseContents(contents, strEmailContent)

            Return strParsedContent

        Catch ex As Exception
            Return String.Empty
        End Try


    End Function

    ''' <summary>
    ''' Replaces each placeholder token in the template with its value; every occurrence of a token
    ''' is replaced. Tokens are matched literally and case-sensitively, so the template must spell
    ''' them exactly as written here, including "!EmploayeePosition!".
    ''' </summary>
    Private Function ParseContents(ByVal contents As String, ByVal strBody As String) As String

        Dim contentBuilder As StringBuilder = New StringBuilder(contents)

        ' The name and position are wrapped in the same font tag as the body lines so the
        ' signature matches the message text.
        Dim strEmployeeName As String = "<font style='font-family: tahoma;font-size: 10pt'>" & cmbEmployeeFirstName.Text & " " & txtEmployeeLastName.Text & "</font>"
        Dim strEmployeePosition As String = "<font style='font-family: tahoma;font-size: 10pt'>" & m_strEmployeePosition & "</font>"

        contentBuilder.Replace("!MessageBody!", strBody)
        contentBuilder.Replace("!EmployeeName!", strEmployeeName)
        contentBuilder.Replace("!EmploayeePosition!", strEmployeePosition)
        ' A fixed sample e-mail address in the template is replaced by the employee's own address.
        contentBuilder.Replace("employee@valtatia.com.au", m_strEmployeeEmail)
        ' The qualifications token is removed rather than filled.
        contentBuilder.Replace("!EmployeeQualifications!", "")

        Return contentBuilder.ToString()

    End Function

    ''' <summary>
    ''' Needs g_strQuoteName and m_strReportPDFPath already set and the PDF already on disk; the
    ''' "Email Quote" click does all three first. The message is saved and shown for the user to
    ''' send, not sent from here. Returns True only when the item was built and displayed.
    ''' </summary>
    Private Function EmailQuote() As Boolean

        Dim strEmailBody As String = GetQuoteEmailBody()

        Try
            Cursor = Cursors.WaitCursor

            ' When Outlook cannot be opened, the message box is shown and the function returns its
            ' default of False.
            If OpenOutlook() Then

                m_miEmail = m_objOutlookApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

                Try
                    With m_miEmail
                        .To = txtEmail.Text
                        .Subject = ApplicationVariables.g_strQuoteName
                        .BodyFormat = Microsoft.Office.Interop.Outlook.OlBodyFormat.olFormatHTML
                        .HTMLBody = GetQuoteBodyHtml(strEmailBody)
                        .Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceHigh
                        .ReadReceiptRequested = True
                        ' Resolves the To address against Outlook's address book before the item
                        ' is saved.
                        .Recipients.ResolveAll()
                        ' The attachment path is the export folder plus the sanitized quote name
                        ' with ".pdf". Attachments.Add throws when no file is there, which ends in
                        ' the inner Catch and returns False.
                        .Attachments.Add(System.IO.Path.Combine(m_strReportPDFPath, clsGeneralMethods.SanitizeFileName(ApplicationVariables.g_strQuoteName & ".pdf")))
                        .Save()
                        .Display()
                    End With
                    EmailQuote = True
                Catch ex As Exception
                    EmailQuote = False
                    MsgBox("Error creating E-mail message.", MsgBoxStyle.Critical, "Error")
                End Try

                ' Runs whether or not the message was built.
                CloseOutlook()
            Else
                MsgBox("Could not open Outlook.", MsgBoxStyle.Critical, "E-mail Error")
            End If

        Catch exExceptionObject As Exception
            ExceptionHandler(exExceptionObject)
            EmailQuote = False
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Gives the !MessageBody! text: a greeting by the customer's first and last names, then fixed
    ''' lines, each in the same font tag and separated by &lt;br&gt;.
    ''' </summary>
    Private Function GetQuoteEmailBody() As String

        Dim sbBody As New StringBuilder

        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>" & "Dear " & cmbCustomerFirstName.Text & " " & txtCustomerLastName.Text & "</font>,")
        sbBody.Append("<br>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Thank you for the opportunity to quote on your requirements.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Please refer to the attached quote.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Thanks</font>")

        Return sbBody.ToString

    End Function

#End Region

#Region "Email Followup"

    ''' <summary>
    ''' Works like EmailQuote but has no attachment and builds its own subject. The caller records a
    ''' follow-up note only when this returns True.
    ''' </summary>
    Private Function EmailFollowup() As Boolean

        Dim strEmailBody As String = GetFollowupEmailBody()

        Try
            Cursor = Cursors.WaitCursor

            If OpenOutlook() Then

                m_miEmail = m_objOutlookApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

                Try
                    With m_miEmail
                        .To = txtEmail.Text
                        ' For example, quote number Q7, customer North and description Pumps give
                        ' "Followup on Quote No. Q7 - North - Pumps".
                        .Subject = "Followup on Quote No. " & txtQuoteNo.Text & " - " & cmbCustomer.Text & " - " & txtQuoteDescription.Text
                        .BodyFormat = Microsoft.Office.Interop.Outlook.OlBodyFormat.olFormatHTML
                        .HTMLBody = GetQuoteBodyHtml(strEmailBody)
                        .Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceHigh
                        .ReadReceiptRequested = True
                        .Recipients.ResolveAll()
                        .Save()
                        .Display()
                    End With
                    EmailFollowup = True
                Catch ex As Exception
                    EmailFollowup = False
                    MsgBox("Error creating E-mail message.", MsgBoxStyle.Critical, "Error")
                End Try

                CloseOutlook()
            Else
                MsgBox("Could not open Outlook.", MsgBoxStyle.Critical, "E-mail Error")
            End If

        Catch exExceptionObject As Exception
            ExceptionHandler(exExceptionObject)
            EmailFollowup = False
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Builds the follow-up body the same way as GetQuoteEmailBody, with different fixed lines.
    ''' </summary>
    Private Function GetFollowupEmailBody() As String

        Dim sbBody As New StringBuilder

        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>" & "Dear " & cmbCustomerFirstName.Text & " " & txtCustomerLastName.Text & "</font>,")
        sbBody.Append("<br>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Just a quick follow-up on the quote I have presented to you.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Your feedback will be greatly appreciated.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Thanks</font>")

        Return sbBody.ToString

    End Function

#End Region

    ''' <summary>
    ''' Inserts the quote, then finds its new ID by looking the quote number up again, because the
    ''' insert call's result is not used. Returns 0 when the lookup finds no row or fails, and
    ''' SaveQuote treats 0 as not saved.
    ''' </summary>
    Private Function CreateQuote() As Long


        clsDatabaseFunctions.QuoteInsert( _
                txtQuoteNo.Text, _
                txtQuoteDescription.Text, _
                CDate(cmbQuoteDate.Value).Date, _
                cmbEstConversionDate.Value, _
                (tbSuccessPercentage.Value * 25), _
                cmbActConversionDate.Value, _
                txtMessage.Text, _
                True, _
                True, _
                chkQuoteIsVerbal.Checked, _
                txtGST.Value, _
                txtFreight.Value, _
                cmbStage.Value, _
                txtProfIndemnity.Text, _
                txtCurrencyVariation.Text, _
                cmbTradingName.Value, _
                cmbPayment.Value, _
                cmbReferral.Value, _
                txtLostTo.Text, _
                cmbCustomer.Value, _
                cmbCustomerFirstName.Value, _
                cmbEmployeeFirstName.Value, _
                True)


        Dim lngQuoteID As Long

        Try
            Dim dsQuote As New ValtatiaQuote.qvwGetQuoteIDDataSet
            Dim dapQuote As New ValtatiaQuote.qvwGetQuoteIDDataAdapter

            ' The first row's first column is taken as the ID, so the quote number in txtQuoteNo
            ' must pick out the row just inserted.
            dapQuote.Fill(dsQuote, txtQuoteNo.Text, CType(1, Boolean))

            If dsQuote.Tables(0).Rows.Count > 0 Then
                lngQuoteID = dsQuote.Tables(0).Rows(0)(0)
            End If

        Catch ex As Exception

        End Try

        Return lngQuoteID

    End Function

    ''' <summary>
    ''' Returns the new section's ID from the insert. Callers add it to the section list only when
    ''' it is above 0.
    ''' </summary>
    Private Function CreateQuoteSection( _
        ByVal strSectionCode As String, _
        ByVal strSectionDesc As String, _
        ByVal decSubTotal As Decimal) As Long

        Dim lngSectionID As Long
        lngSectionID = clsDatabaseFunctions.QuoteSectionInsert(strSectionCode, strSectionDesc, decSubTotal)
        Return lngSectionID

    End Function

    ''' <summary>
    ''' Shows the current position counted from 1, so index 1 of 3 sections reads "Section 2 of 3".
    ''' It also puts the current section's ID in g_lngSectionID, or 0 when there are no sections.
    ''' </summary>
    Private Function DisplaySectionCount()

        Try
            If m_lstSectionIDList.Count > 0 Then
                lblSectionStatus.Text = "Section " & m_intCurrentSectionIndex + 1 & " of " & m_lstSectionIDList.Count
                ApplicationVariables.g_lngSectionID = m_lstSectionIDList(m_intCurrentSectionIndex)
            Else
                lblSectionStatus.Text = "No sections"
                ApplicationVariables.g_lngSectionID = 0
            End If
        Catch exExceptionObject As Exception
            ExceptionHandler(exExceptionObject)
        End Try

    End Function

    ''' <summary>
    ''' Writes the shown description and the subtotal label to the current section, then looks the
    ''' section up by the code in txtSectionCode and returns the first column of the first row
    ''' found, or 0 when none is found. The subtotal is only as current as the last
    ''' RecalculateSectionTotal or PopulateItemsDisplay.
    ''' </summary>
    Private Function UpdateQuoteSection() As Long

        Dim lngCurrentSectionID As Long = m_lstSectionIDList(m_intCurrentSectionIndex)

        'Update the section data
        clsDatabaseFunctions.QuoteSectionUpdate( _
            lngCurrentSectionID, _
            txtSectionDesc.Text, _
            clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))

        Try
            Dim dsSection As New ValtatiaQuote.vwSectionByCodeDataSet
            Dim dapSection As New ValtatiaQuote.vwSectionByCodeDataAdapter

            dapSection.Fill(dsSection, txtSectionCode.Text)

            If dsSection.Tables(0).Rows.Count > 0 Then
                UpdateQuoteSection = dsSection.Tables(0).Rows(0)(0)
            End If

        Catch exExceptionObject As Exception
            ExceptionHandler(exExceptionObject)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the list from the database in the order the rows come back. With no saved quote the
    ''' list is left as it is, and m_intCurrentSectionIndex is not changed either way.
    ''' </summary>
    Private Sub LoadSectionIDList()

        If ApplicationVariables.g_lngQuoteID > 0 Then

            Dim dsSections As DataSet = clsDatabaseFunctions.QuoteSectionGetDatasetByQuoteID(ApplicationVariables.g_lngQuoteID)

            m_lstSectionIDList.Clear()
            If Not dsSections Is Nothing Then
                If dsSections.Tables.Count > 0 Then
                    For Each drow As DataRow In dsSections.Tables(0).Rows
                        m_lstSectionIDList.Add(CLng(drow("SectionID")))
                    Next
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Selects the logged-in user's contact in the employee combo. It needs m_lngUserID set and the
    ''' employee list already bound, which is why PopulateComboBoxes calls it right after
    ''' PopulateEmployeeFirstName.
    ''' </summary>
    Private Sub SetEmployeeComboValue()

        Dim dsUserContacts As DataSet = clsDatabaseFunctions.QuoteUserContactGetDatasetByUserID(m_lngUserID)

        If Not dsUserContacts Is Nothing Then
            If dsUserContacts.Tables(0).Rows.Count > 0 Then
                cmbEmployeeFirstName.Value = dsUserContacts.Tables(0).Rows(0).Item("ContactID")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the current section's items into the grid, shows the section's code and name and the
    ''' sum of its item totals, and enables saving and deleting. With no section, it clears the grid
    ''' and prepares a fresh code for the first section.
    ''' </summary>
    Private Sub PopulateItemsDisplay()

        Dim decTotalAmount As Double = 0.0
        Dim drCurrentRow As DataRow

        If m_lstSectionIDList.Count > 0 Then

            Dim lngCurrentSectionID As Long = m_lstSectionIDList(m_intCurrentSectionIndex)

            Dim dsItems As DataSet = clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(lngCurrentSectionID)
            ' The empty "Tax Amount" column is added before Populate so that dgItems_InitializeRow
            ' has a cell to fill for each row.
            dsItems.Tables(0).Columns.Add("Tax Amount")

            uspItems.Populate(dsItems)

            For Each drCurrentRow In dsItems.Tables(0).Rows

                decTotalAmount += drCurrentRow.Item("QuoteItemTotalPrice")

            Next

            Dim dsSectionData As DataSet = clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(lngCurrentSectionID)

            Me.txtSectionCode.Text = CStr(dsSectionData.Tables(0).Rows(0)("QuoteSectionCode"))
            Me.txtSectionDesc.Text = CStr(dsSectionData.Tables(0).Rows(0)("QuoteSectionDesc"))
            Me.btnSaveSection.Enabled = True
            Me.btnDeleteSection.Enabled = True

        Else

            uspItems.Populate(Nothing)
            ' Keeps the index at 0 while the list is empty.
            m_intCurrentSectionIndex = 0
            ' This code becomes the first section's code when SaveQuote or Add Section creates it.
            Me.txtSectionCode.Text = GenerateSectionCode()
            Me.txtSectionDesc.Text = ""
            Me.btnSaveSection.Enabled = False
            Me.btnDeleteSection.Enabled = False

        End If

        lblSubTotal.Text = decTotalAmount.ToString("N2")

    End Sub

    Private Sub dgItems_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgItems.InitializeLayout

        dgItems.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded4

        ' These ID columns stay in the data for lookups but are hidden from the user.
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemID").Hidden = True
        dgItems.DisplayLayout.Bands(0).Columns("ItemID").Hidden = True
        dgItems.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True
        dgItems.DisplayLayout.Bands(0).Columns("QuoteSectionID").Hidden = True
        dgItems.DisplayLayout.Bands(0).Columns("LeadTimeID").Hidden = True

        dgItems.DisplayLayout.Bands(0).Columns("ItemCode").Header.Caption = "Item No"
        dgItems.DisplayLayout.Bands(0).Columns("ItemCode").Width = 80
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemDescription").Header.Caption = "Description"
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemDescription").Width = 250
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemPrice").Header.Caption = "Unit Price"
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemPrice").Format = "c"
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemPrice").CellAppearance.TextHAlign = HAlign.Right
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemTotalPrice").Header.Caption = "Total Price"
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemTotalPrice").Format = "c"
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemTotalPrice").CellAppearance.TextHAlign = HAlign.Right
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemQty").Header.Caption = "QTY"
        dgItems.DisplayLayout.Bands(0).Columns("QuoteItemQty").Width = 40
        dgItems.DisplayLayout.Bands(0).Columns("WarrantyDescription").Header.Caption = "Warranty"
        dgItems.DisplayLayout.Bands(0).Columns("LeadTimeDescription").Header.Caption = "Est. Lead Time"

    End Sub

    Private Sub dgItems_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgItems.InitializeRow

        ' Tax is the unit price times the rate divided by 100, times the quantity. For example,
        ' price 20, rate 10 and quantity 3 give 6.
        e.Row.Cells("Tax Amount").Value = ((e.Row.Cells("QuoteItemPrice").Value * m_dblTaxPercentage) / 100) * e.Row.Cells("QuoteItemQty").Value

    End Sub

    ''' <summary>
    ''' Callers pass g_lngQuoteID, a Long, which becomes text for this parameter and is converted
    ''' back to Long here.
    ''' </summary>
    Private Sub PopulateFollowupGrid(ByVal intQuoteID As String)

        Dim dsFollowup As DataSet = clsDatabaseFunctions.QuoteFollowupGetDatasetByQuoteID(CType(intQuoteID, Long))
        uspFollowup.Populate(dsFollowup)

    End Sub

    Private Sub dgFollowup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgFollowup.InitializeLayout

        dgFollowup.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded4

        dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupID").Hidden = True
        dgFollowup.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True

        dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupDate").Header.Caption = "Date"
        dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupTime").Header.Caption = "Time"
        dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupNote").Header.Caption = "Note"
        dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupPerson").Header.Caption = "Username"

    End Sub

    ''' <summary>
    ''' Order matters here: trading names use m_lngUserCompanyID, which Load sets before this runs,
    ''' and the employee must be selected after the employee list is bound.
    ''' </summary>
    Private Sub PopulateComboBoxes()

        PopulateTradingName()
        PopulateEmployeeFirstName()
        SetEmployeeComboValue()
        PopulateCustomer()
        PopulateStage()
        PopulatePayment()
        PopulateReferral()

    End Sub

    Private Sub PopulateTradingName()

        Dim dsTradingName As DataSet = clsDatabaseFunctions.TradingNamesGetDataset(m_lngUserCompanyID)

        cmbTradingName.DataSource = dsTradingName
        cmbTradingName.ValueMember = "TradingNameID"
        cmbTradingName.DisplayMember = "TradingNameDescription"
        cmbTradingName.DataBind()

        ' The first trading name, taken from its first column, is selected by default.
        If dsTradingName.Tables(0).Rows.Count > 0 Then
            cmbTradingName.Value = dsTradingName.Tables(0).Rows(0).Item(0)
        End If

    End Sub

    Private Sub frmQuoteAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The logged-in user's employee contact is preselected, and that contact's company
            ' supplies the trading names and the employee list.
            m_lngUserID = g_lngLoggedInUserID
            Dim dsUserContact As DataSet = clsDatabaseFunctions.QuoteUserContactGetDatasetByUserID(m_lngUserID)
            If dsUserContact.Tables(0).Rows.Count > 0 Then
                m_lngUserContactID = dsUserContact.Tables(0).Rows(0).Item("ContactID")
                ' When the contact has no row, Rows(0) throws. The error goes to the Catch below,
                ' and the rest of the load, including the section display, is skipped.
                m_lngUserCompanyID = clsDatabaseFunctions.ContactGetDatasetByContactID(m_lngUserContactID).Tables(0).Rows(0).Item("CompanyID")
            End If

            ' A missing or non-numeric "GST" setting leaves the rate at 0, as in frmItemSelect.
            System.Double.TryParse(clsDatabaseFunctions.ConfigurationGetValue("GST"), m_dblTaxPercentage)
            cmbQuoteDate.Value = Now.Date

            PopulateComboBoxes()
            PopulateForm()

            ' A copy is a new quote. A copy with items is saved at once, so the sections and items
            ' shown from then on are the copy's own and not the source's.
            If g_blnCopyQuote Or g_blnCopyQuoteWithItems Then
                m_blnCopySections = g_blnCopyQuoteWithItems
                ' The source's sections are listed while g_lngQuoteID still names the source.
                ' Setting it to 0 next makes SaveQuote insert a new quote and copy them.
                If m_blnCopySections Then LoadSectionIDList()
                g_lngQuoteID = 0
                ' These flags mark a single copy request, so they are cleared once the request has
                ' been read.
                g_blnCopyQuote = False
                g_blnCopyQuoteWithItems = False
                If m_blnCopySections Then SaveQuote()
            End If

            ' Runs after any copy save, so the display shows the copy's own sections.
            PopulateItemsDisplay()
            DisplaySectionCount()
            DisplayQuoteTotal()

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    Private Sub uebQuote_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebQuote.ItemClick

        Try
            ' Dispatch is by item Key, because the item texts (Email, Edit, Delete, Cancel) repeat
            ' across the groups.
            Select Case e.Item.Key

                Case "Save Quote"
                    If SaveQuote() Then
                        MsgBox("Quote Saved", MsgBoxStyle.OkOnly, "Saved Data")
                    End If

                Case "Preview Quote"
                    ' The report reads the quote from the database, so it is saved first.
                    If SaveQuote() Then
                        g_strReportFileName = "rptQuotePreview.rpt"
                        Dim frmReport As New frmCrystalReportViewer
                        frmReport.ShowDialog()
                        frmReport.Dispose()
                    End If

                Case "Email Quote"
                    If SaveQuote() Then
                        ' The PDF is written to this folder under the quote number, and attached
                        ' from there.
                        g_strQuoteName = txtQuoteNo.Text
                        m_strReportPDFPath = clsDatabaseFunctions.ConfigurationGetValue("Report PDF Path")
                        ' The e-mail is built only when the export reports success, since the PDF
                        ' must already exist to be attached.
                        If clsGeneralMethods.ExportQuoteReportToDisk() Then
                            EmailQuote()
                        End If
                    End If

                Case "Insert Item"
                    ' Items are stored at once against the quote and the current section, so both
                    ' are saved first.
                    If SaveQuote() Then
                        g_lngItemID = 0
                        Dim frmSelect As New frmItemSelect
                        frmSelect.ShowDialog()
                        frmSelect.Dispose()
                        ' frmItemSelect leaves the chosen item in g_lngItemID, or 0 for none.
                        If g_lngItemID <> 0 Then
                            Dim frmItem As New frmQuoteItemEdit(g_lngItemID, 0, 0)
                            frmItem.ShowDialog()
                            frmItem.Dispose()
                            ' The section total is worked out from the database before the grid
                            ' and the quote total are redrawn from it.
                            RecalculateSectionTotal()
                            PopulateItemsDisplay()
                            DisplayQuoteTotal()
                        End If
                    End If

                Case "Edit Item"
                    If dgItems.ActiveRow Is Nothing Then
                        MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                    Else
                        ' The double-click handler is called directly, with no event arguments.
                        dgItems_MouseDoubleClick(sender, Nothing)
                    End If

                Case "Delete Item"
                    If dgItems.ActiveRow Is Nothing Then
                        MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                    ElseIf MsgBox("Are you sure you want to delete item?", MsgBoxStyle.OkCancel, "Delete Item") = MsgBoxResult.Ok Then
                        ' The first cell of the selected row is passed as the item's ID to delete.
                        clsDatabaseFunctions.QuoteItemDelete(dgItems.ActiveRow.Cells(0).Value)
                        RecalculateSectionTotal()
                        PopulateItemsDisplay()
                        DisplayQuoteTotal()
                    End If

                Case "Email Followup"
                    ' A follow-up belongs to a saved quote.
                    If g_lngQuoteID = 0 AndAlso Not SaveQuote() Then Exit Sub
                    If EmailFollowup() Then
                        ' The note is recorded once the message has been built and shown, whether
                        ' or not the user then sends it.
                        clsDatabaseFunctions.QuoteFollowupInsert(Now.ToShortDateString, Now.ToShortTimeString, "Followup e-mail to " & txtEmail.Text, g_strLoggedInUser, g_lngQuoteID)
                        PopulateFollowupGrid(g_lngQuoteID)
                    End If

                Case "Phone Followup"
                    If g_lngQuoteID = 0 AndAlso Not SaveQuote() Then Exit Sub
                    ' With g_lngQuoteFollowupID at 0 the note form opens empty and updates nothing;
                    ' the note typed there is stored here as a new follow-up.
                    g_lngQuoteFollowupID = 0
                    Dim frmFollowup As New frmQuoteFollowupEdit
                    If frmFollowup.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        clsDatabaseFunctions.QuoteFollowupInsert(Now.ToShortDateString, Now.ToShortTimeString, frmFollowup.txtQuoteFollowupNote.Text, g_strLoggedInUser, g_lngQuoteID)
                        PopulateFollowupGrid(g_lngQuoteID)
                    End If

                Case "Edit Followup"
                    If dgFollowup.ActiveRow Is Nothing Then
                        MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                    Else
                        dgFollowup_MouseDoubleClick(sender, Nothing)
                    End If

                Case "Delete Followup"
                    If dgFollowup.ActiveRow Is Nothing Then
                        MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                    ElseIf MsgBox("Are you sure you want to delete followup?", MsgBoxStyle.OkCancel, "Delete Followup") = MsgBoxResult.Ok Then
                        clsDatabaseFunctions.QuoteFollowupDelete(dgFollowup.ActiveRow.Cells(0).Value)
                        PopulateFollowupGrid(g_lngQuoteID)
                    End If

                ' Closes the form without saving; only changes already saved are kept.
                Case "Cancel Quote", "Cancel Item", "Cancel Followup"
                    Me.Close()

            End Select

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the quote and the section on screen. A quote with no ID (new or copied) is inserted
    ''' and takes the new ID; any other is updated. With no section yet, the code and name on
    ''' screen become the first one. Returns False when the quote could not be saved.
    ''' </summary>
    Private Function SaveQuote() As Boolean

        Try
            Dim blnSaved As Boolean

            If g_lngQuoteID = 0 Then
                g_lngQuoteID = CreateQuote()
                blnSaved = g_lngQuoteID > 0
                ' Copying runs only for a fresh insert with a copy waiting, and only after the new
                ' ID is known, because copied items are stored against it.
                If blnSaved And m_blnCopySections Then CopyQuoteSections()
            Else
                blnSaved = clsDatabaseFunctions.QuoteUpdate( _
                    g_lngQuoteID, _
                    txtQuoteNo.Text, _
                    CDate(cmbQuoteDate.Value).Date, _
                    cmbEstConversionDate.Value, _
                    (tbSuccessPercentage.Value * 25), _
                    cmbActConversionDate.Value, _
                    cmbCustomer.Value, _
                    cmbCustomerFirstName.Value, _
                    cmbTradingName.Value, _
                    cmbEmployeeFirstName.Value, _
                    txtMessage.Text, _
                    txtFreight.Value, _
                    txtProfIndemnity.Text, _
                    txtQuoteDescription.Text, _
                    txtCurrencyVariation.Text, _
                    cmbPayment.Value, _
                    cmbStage.Value, _
                    txtGST.Value, _
                    cmbReferral.Value, _
                    txtLostTo.Text, _
                    chkQuoteIsVerbal.Checked)
            End If

            If Not blnSaved Then
                MsgBox("Error can not save quote", MsgBoxStyle.OkOnly, "Error Saved Data")
                Return False
            End If

            ' With no section yet, the code and name on screen become the first section, starting
            ' with a subtotal of 0.
            If m_lstSectionIDList.Count = 0 Then
                Dim lngSectionID As Long = CreateQuoteSection(txtSectionCode.Text, txtSectionDesc.Text, 0)
                If lngSectionID > 0 Then m_lstSectionIDList.Add(lngSectionID)
            Else
                UpdateQuoteSection()
            End If

            ' Redraws so the buttons and the counter reflect a section created just now.
            PopulateItemsDisplay()
            DisplaySectionCount()
            Return True

        Catch exExceptionObject As Exception
            ExceptionHandler(exExceptionObject)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Gives a copied quote its own copy of each listed section and of the items in it, and the
    ''' list then holds the copies. The list position is added to each code, since codes made in
    ''' the same second would otherwise match.
    ''' </summary>
    Private Sub CopyQuoteSections()

        Dim lstCopyIDList As New List(Of Long)

        For Each lngSectionID As Long In m_lstSectionIDList

            Dim drSection As DataRow = clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(lngSectionID).Tables(0).Rows(0)
            ' For example, three sections copied within one second get the same generated code
            ' followed by 0, 1 and 2. Each copy keeps the source's name and stored subtotal.
            Dim lngCopyID As Long = CreateQuoteSection(GenerateSectionCode() & lstCopyIDList.Count, drSection("QuoteSectionDesc"), drSection("QuoteSectionSubTotal"))

            For Each drItem As DataRow In clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(lngSectionID).Tables(0).Rows
                ' Each item is inserted again against the new quote ID and the copied section's
                ' ID.
                clsDatabaseFunctions.QuoteItemInsert(drItem("QuoteItemDescription"), drItem("QuoteItemPrice"), drItem("QuoteItemQty"), drItem("ItemID"), g_lngQuoteID, lngCopyID, drItem("LeadTimeID"))
            Next

            lstCopyIDList.Add(lngCopyID)

        Next

        ' From here on, section updates and navigation act on the copies, and later saves do not
        ' copy again.
        m_lstSectionIDList = lstCopyIDList
        m_blnCopySections = False

    End Sub

    ''' <summary>
    ''' Shows the total of all the quote's items as the estimated value, and the tax on it at the
    ''' configured rate as the total tax. Both read 0.00 until the quote is saved.
    ''' </summary>
    Private Sub DisplayQuoteTotal()

        Dim decTotalAmount As Decimal = 0

        If g_lngQuoteID > 0 Then
            ' Adds up the items of every section of the quote, not only the shown one.
            Dim dsItems As DataSet = clsDatabaseFunctions.QuoteItemGetByQuoteIDDataset(g_lngQuoteID)
            For Each drCurrentRow As DataRow In dsItems.Tables(0).Rows
                decTotalAmount += drCurrentRow.Item("QuoteItemTotalPrice")
            Next
        End If

        txtEstimatedValue.Text = decTotalAmount.ToString("0.00")
        ' For example, a total of 150 at a rate of 10 shows 15.00. CreateQuote and SaveQuote store
        ' this figure from txtGST.
        txtGST.Text = (decTotalAmount * m_dblTaxPercentage / 100).ToString("0.00")

    End Sub

    ''' <summary>
    ''' With no section yet, the code and name on screen become the first section; otherwise a new
    ''' empty section is added after the others and shown.
    ''' </summary>
    Private Sub btnAddSection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSection.Click

        Try
            ' When the list is empty, the code PopulateItemsDisplay prepared and any name the user
            ' typed are used for the first section.
            If m_lstSectionIDList.Count > 0 Then
                txtSectionCode.Text = GenerateSectionCode()
                txtSectionDesc.Text = ""
            End If

            Dim lngSectionID As Long = CreateQuoteSection(txtSectionCode.Text, txtSectionDesc.Text, 0)
            If lngSectionID > 0 Then
                m_lstSectionIDList.Add(lngSectionID)
                ' The new section becomes the one shown.
                m_intCurrentSectionIndex = m_lstSectionIDList.Count - 1
            End If

            PopulateItemsDisplay()
            DisplaySectionCount()
            txtSectionDesc.Focus()

        Catch exExceptionObject As Exception
            ExceptionHandler(exExceptionObject)
        End Try

    End Sub

    Private Sub btnSaveSection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveSection.Click

        'Save the section name shown
        UpdateQuoteSection()

    End Sub

    ''' <summary>
    ''' Sections are not deleted in cascade, so the section's items are deleted first.
    ''' </summary>
    Private Sub btnDeleteSection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteSection.Click

        Try
            If MsgBox("Are you sure you want to delete section and its items?", MsgBoxStyle.OkCancel, "Delete Section") = MsgBoxResult.Ok Then

                ' The delete button is disabled while the list is empty, so the index is valid
                ' here.
                Dim lngSectionID As Long = m_lstSectionIDList(m_intCurrentSectionIndex)

                For Each drItem As DataRow In clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(lngSectionID).Tables(0).Rows
                    clsDatabaseFunctions.QuoteItemDelete(drItem("QuoteItemID"))
                Next
                clsDatabaseFunctions.QuoteSectionDelete(lngSectionID)

                m_lstSectionIDList.RemoveAt(m_intCurrentSectionIndex)
                ' Deleting index 2 shows index 1. Deleting index 0 stays at 0, which now holds the
                ' section that followed.
                m_intCurrentSectionIndex = Math.Max(0, m_intCurrentSectionIndex - 1)

                ' When the last section is gone, PopulateItemsDisplay prepares a fresh code and
                ' disables saving and deleting.
                PopulateItemsDisplay()
                DisplaySectionCount()
                DisplayQuoteTotal()

            End If
        Catch exExceptionObject As Exception
            ExceptionHandler(exExceptionObject)
        End Try

    End Sub

    Private Sub btnNextSection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextSection.Click, btnPrevSection.Click

        'Step one section forward or back, staying within the list
        Dim intNewIndex As Integer = m_intCurrentSectionIndex + If(sender Is btnNextSection, 1, -1)

        ' At either end of the list the click does nothing.
        If intNewIndex >= 0 And intNewIndex < m_lstSectionIDList.Count Then
            m_intCurrentSectionIndex = intNewIndex
            PopulateItemsDisplay()
            DisplaySectionCount()
        End If

    End Sub

End Class
