Imports System.Data.SqlClient
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

#Region " Transaction Details and Vendor Details "

    ''' <summary>
    ''' Columns here are addressed by name, so they survive a change of column order but not a
    ''' rename.
    ''' </summary>
    Private Sub cmbTradingName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTradingName.InitializeLayout

        'Hide the Trading Name Code
        cmbTradingName.DisplayLayout.Bands(0).Columns("TradingNameID").Hidden = True

        'Change the column headers to be more meaningful
        cmbTradingName.DisplayLayout.Bands(0).Columns("TradingNameCode").Header.Caption = "Code"
        cmbTradingName.DisplayLayout.Bands(0).Columns("TradingNameDescription").Header.Caption = "Trading Name"

    End Sub
    Private Sub PopulateEmployeeFirstName()

        'Get records from database
        Dim dsEmployee As DataSet = clsDatabaseFunctions.ContactGetDatasetByCompanyID(m_lngUserCompanyID)

        'Check to see if there are any records
        If dsEmployee.Tables(0).Rows.Count > 0 Then

            'Populate combo
            With cmbEmployeeFirstName
                ' The combo is bound only when the company has contacts, and the logged-on user is
                ' then preselected.
                .DataSource = dsEmployee
                .ValueMember = "ContactID"
                .DisplayMember = "ContactFirstName"
                .DataBind()
            End With

            'Set the logged on User contact ID as default
            cmbEmployeeFirstName.Value = m_lngUserContactID

        End If

    End Sub
    ''' <summary>
    ''' Columns are addressed by position, so this layout depends on the column order that
    ''' ContactGetDatasetByCompanyID returns. A reordered query would hide or caption the wrong
    ''' columns.
    ''' </summary>
    Private Sub cmbEmployeeFirstName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmployeeFirstName.InitializeLayout

        'Hide the Employee Contact ID column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(0).Hidden = True

        'Hide the Employee Company ID column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(1).Hidden = True

        'Hide the Employee Business ID column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(2).Hidden = True

        'Change the Employee First Name column header to be more meaningful
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(3).Header.Caption = "First Name"

        'Change the Employee Last Name column header to be more meaningful
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Last Name"

        'Hide the Employee Phone column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(5).Hidden = True

        'Hide the Employee Fax column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(6).Hidden = True

        'Hide the Employee Email column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(7).Hidden = True

        'Hide the Employee Position column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(8).Hidden = True

        'Hide the Contact Address Line 1 column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(9).Hidden = True

        'Hide the Contact Address Line 2 column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(10).Hidden = True

        'Hide the Contact Address Suburb column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(11).Hidden = True

        'Hide the Contact Address Postcode column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(12).Hidden = True

        'Hide the Contact Address State column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(13).Hidden = True

        'Hide the ContactAddressCountry column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(14).Hidden = True

        'Hide the ContactDateCreated column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(15).Hidden = True

        'Hide the Contact DateUpdated column
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(16).Hidden = True

    End Sub
    Private Sub PopulateCustomer()

        'Get records from database
        Dim dsCustomer As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Customer", True, True)

        'Populate combo
        With cmbCustomer
            .DataSource = dsCustomer
            .ValueMember = "CompanyID"
            .DisplayMember = "CompanyName"
            .DataBind()
        End With

    End Sub
    ''' <summary>
    ''' Columns are hidden by position, and only columns 0 to 8 are set. Any later columns keep
    ''' their default visibility.
    ''' </summary>
    Private Sub cmbCustomer_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCustomer.InitializeLayout

        'Hide the Contact ID
        cmbCustomer.DisplayLayout.Bands(0).Columns(0).Hidden = True

        'Change the Contact coulumn header to be more meaningful
        cmbCustomer.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Code"

        'Change the Contact coulumn header to be more meaningful
        cmbCustomer.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Company Name"

        'Hide the phone number
        cmbCustomer.DisplayLayout.Bands(0).Columns(3).Hidden = True

        'Hide the fax number
        cmbCustomer.DisplayLayout.Bands(0).Columns(4).Hidden = True

        'Hide the Company Email1
        cmbCustomer.DisplayLayout.Bands(0).Columns(5).Hidden = True

        'Hide the Company Email2
        cmbCustomer.DisplayLayout.Bands(0).Columns(6).Hidden = True

        'Hide the Company Address1
        cmbCustomer.DisplayLayout.Bands(0).Columns(7).Hidden = True

        'Hide the Company Address2
        cmbCustomer.DisplayLayout.Bands(0).Columns(8).Hidden = True

    End Sub
    Private Sub PopulateCustomerFirstName(ByVal intCompanyID As Integer)

        'Get records from database
        Dim dsCustomerFirstName As DataSet = clsDatabaseFunctions.ContactGetDatasetByCompanyID(intCompanyID)

        'Check to see if there are any records
        If dsCustomerFirstName.Tables(0).Rows.Count > 0 Then

            'Populate combo
            With cmbCustomerFirstName
                ' This is reached only when the company has contacts. With none, the empty list is
                ' bound instead.
                .DataSource = dsCustomerFirstName
                .ValueMember = "ContactID"
                .DisplayMember = "ContactFirstName"
                .DataBind()
            End With

        Else

            cmbCustomerFirstName.DataSource = dsCustomerFirstName
            cmbCustomerFirstName.DataBind()

        End If

    End Sub
    ''' <summary>
    ''' This is the same positional layout as the employee combo, over the same contact query.
    ''' </summary>
    Private Sub cmbCustomerFirstName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCustomerFirstName.InitializeLayout

        'Hide the Employee Contact ID column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(0).Hidden = True

        'Hide the Employee Company ID column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(1).Hidden = True

        'Hide the Employee Business ID column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(2).Hidden = True

        'Change the Employee First Name column header to be more meaningful
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(3).Header.Caption = "First Name"

        'Change the Employee Last Name column header to be more meaningful
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Last Name"

        'Hide the Employee Phone column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(5).Hidden = True

        'Hide the Employee Fax column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(6).Hidden = True

        'Hide the Employee Email column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(7).Hidden = True

        'Hide the Employee Position column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(8).Hidden = True

        'Hide the Contact Address Line 1 column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(9).Hidden = True

        'Hide the Contact Address Line 2 column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(10).Hidden = True

        'Hide the Contact Address Suburb column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(11).Hidden = True

        'Hide the Contact Address Postcode column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(12).Hidden = True

        'Hide the Contact Address State column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(13).Hidden = True

        'Hide the ContactAddressCountry column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(14).Hidden = True

        'Hide the ContactDateCreated column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(15).Hidden = True

        'Hide the ContactDateUpdated column
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(16).Hidden = True

    End Sub

    Private Sub PopulateStage()

        'Get records from database
        Dim dsStage As DataSet = clsDatabaseFunctions.StageGetDataset("")

        'Populate combo
        With cmbStage
            ' The combo is bound even when empty; the default below is set only when rows exist.
            .DataSource = dsStage
            .ValueMember = "StageID"
            .DisplayMember = "StageDescription"
            .DataBind()
        End With

        'Check to see if there are any records
        If dsStage.Tables(0).Rows.Count > 0 Then

            'Set the default Stage
            cmbStage.Value = 1

        End If

    End Sub
    Private Sub cmbStage_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStage.InitializeLayout

        'Hide the Stage ID
        cmbStage.DisplayLayout.Bands(0).Columns(0).Hidden = True

        'Change the Stage Description column header to be more meaningful
        cmbStage.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Stage"

    End Sub
    Private Sub PopulatePayment()

        'Get records from database
        Dim dsPayment As DataSet = clsDatabaseFunctions.PaymentGetDataset("")

        'Populate combo
        With cmbPayment
            .DataSource = dsPayment
            .ValueMember = "PaymentID"
            .DisplayMember = "PaymentDescription"
            .DataBind()
        End With

        'Check to see if there are any records
        If dsPayment.Tables(0).Rows.Count > 0 Then

            'Set the default Payment
            cmbPayment.Value = 1

        End If

    End Sub
    Private Sub cmbPayment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPayment.InitializeLayout

        'Hide the Payment ID
        cmbPayment.DisplayLayout.Bands(0).Columns(0).Hidden = True

        'Change the Payment Description column header to be more meaningful
        cmbPayment.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Payment"
        ' The string "200" is converted to an integer width when assigned.
        cmbPayment.DisplayLayout.Bands(0).Columns(1).Width = "200"

    End Sub
    Private Sub PopulateReferral()

        'Get records from database
        Dim dsReferral As DataSet = clsDatabaseFunctions.ReferralGetDataset("")

        'Populate combo
        With cmbReferral
            .DataSource = dsReferral
            .ValueMember = "ReferralID"
            .DisplayMember = "ReferralDescription"
            .DataBind()
        End With

        'Check to see if there are any records
        If dsReferral.Tables(0).Rows.Count > 0 Then

            'Set the default Referral
            cmbReferral.Value = 1

        End If

    End Sub
    Private Sub cmbReferral_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbReferral.InitializeLayout

        'Hide the Referral ID
        cmbReferral.DisplayLayout.Bands(0).Columns(0).Hidden = True

        'Change the Referral Description column header to be more meaningful
        cmbReferral.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Referral"
        cmbReferral.DisplayLayout.Bands(0).Columns(1).Width = "200"

    End Sub
    Private Sub btnPayment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPayment.Click

        'Set Payment ID
        g_lngPaymentID = cmbPayment.Value
        Dim objPaymentValue As Object = cmbPayment.Value

        'Show frmPayment form
        Dim frm As New frmPaymentAddEdit
        ' The current payment ID is handed over through g_lngPaymentID before the modal dialog
        ' opens. The list is rebuilt once it closes, and the earlier choice is then restored.
        frm.ShowDialog()

        'Populate Payment combo box
        PopulatePayment()
        cmbPayment.Value = objPaymentValue

    End Sub
    Private Sub btnStage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStage.Click

        'Set Stage ID
        g_lngStageID = cmbStage.Value
        Dim objStageValue As Object = cmbStage.Value

        'Show frmStage form
        Dim frm As New frmStageAddEdit
        ' Rebinding after the dialog is followed by restoring the selection chosen
        ' before.
        frm.ShowDialog()

        'Populate Stage combo box
        PopulateStage()
        cmbStage.Value = objStageValue

    End Sub
    Private Sub btnReferral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReferral.Click

        'Set Referral ID
        g_lngReferralID = cmbReferral.Value
        Dim objReferralValue As Object = cmbReferral.Value

        'Show frmReferral form
        Dim frm As New frmReferralAddEdit
        ' Rebinding after the dialog is followed by restoring the earlier selection.
        frm.ShowDialog()

        'Populate Referral combo box
        PopulateReferral()
        cmbReferral.Value = objReferralValue

    End Sub
    Private Sub btnCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomer.Click

        'Set the Co Type
        g_strCoType = "Customer"

        'Show the Customer Select form
        Dim frm As New frmCompanyCustomerSelect(cmbCustomer.Value)
        frm.ShowDialog()

        'If at least one record has been selected then set
        'the main combo in frmAddEditSection to be the company ID
        'last selected on frmCompanySelect
        If g_lngCompanyID <> Nothing Then
            ' For a numeric variable Nothing means 0, so a company ID of 0 counts as nothing
            ' selected. The value is set before the combo is rebound.
            cmbCustomer.Value = g_lngCompanyID
        End If

        'Populate combo box
        PopulateCustomer()

    End Sub
    ''' <summary>
    ''' TextChanged fires on every edit, including typing, so each change runs a contact query. A
    ''' Value of Nothing reaches PopulateCustomerFirstName as company ID 0.
    ''' </summary>
    Private Sub cmbCustomer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustomer.TextChanged

        'Hide status bar
        HideStatus()

        'If a Customer record is selected then
        'populate the First Name combo box, and make sure everything else's blank
        PopulateCustomerFirstName(cmbCustomer.Value)
        ' Clearing the contact text fires cmbCustomerFirstName_TextChanged as well.
        cmbCustomerFirstName.Text = ""
        txtCustomerLastName.Text = ""
        txtPhone.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""

    End Sub
    Private Sub cmbCustomerFirstName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustomerFirstName.TextChanged

        'Hide status bar
        HideStatus()

        'Get AccountID from the AccountFirstName combo box
        Dim ContactID As Integer = cmbCustomerFirstName.Value

        'Get all other account details and display on form
        Dim dsContact As DataSet = clsDatabaseFunctions.ContactGetDatasetByContactID(ContactID)

        'Check to see if there are any records
        If dsContact.Tables(0).Rows.Count > 0 Then

            'Display details
            txtCustomerLastName.Text = dsContact.Tables(0).Rows(0)("ContactLastName")
            ' Each of these columns must hold a value, because assigning DBNull to a Text property
            ' raises InvalidCastException.
            txtPhone.Text = dsContact.Tables(0).Rows(0)("ContactPhone1")
            txtFax.Text = dsContact.Tables(0).Rows(0)("ContactFax")
            txtEmail.Text = dsContact.Tables(0).Rows(0)("ContactEmail")

        End If

    End Sub
    Private Sub cmbEmployeeFirstName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmployeeFirstName.TextChanged

        'Hide status bar
        HideStatus()

        'Get number of the Account Number from combobox
        If cmbEmployeeFirstName.Value Is Nothing Then Exit Sub
        Dim ContactID As Integer = System.Convert.ToInt32(cmbEmployeeFirstName.Value.ToString)

        'Get all other account details and display on form
        Dim dsContact As DataSet = clsDatabaseFunctions.ContactGetDatasetByContactID(ContactID)

        'Display details
        If dsContact.Tables(0).Rows.Count = 0 Then Exit Sub
        Dim strContactLastName As String = (dsContact.Tables(0).Rows(0)("ContactLastName"))
        ' Email and position are kept in fields rather than shown on the form.
        m_strEmployeeEmail = (dsContact.Tables(0).Rows(0)("ContactEmail"))
        m_strEmployeePosition = (dsContact.Tables(0).Rows(0)("ContactPosition"))

        txtEmployeeLastName.Text = strContactLastName

    End Sub

    ''' <summary>
    ''' This fires on every text change, including when PopulateForm sets the value, so a stored
    ''' quote number has to be written after the trading name.
    ''' </summary>
    Private Sub cmbTradingName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTradingName.TextChanged

        'Repopulate Quote No
        txtQuoteNo.Text = GenerateQuoteNo()

    End Sub

#End Region

#Region " Quote Items "

    Private Sub dgItems_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgItems.MouseDoubleClick

        'Edit Item
        If dgItems.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If dgItems.ActiveRow.Cells(0).Value Is Nothing Then
            MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
            Exit Sub
        End If

        'Set the Quote Item ID public variable so other forms can find the record
        g_lngQuoteItemID = dgItems.ActiveRow.Cells(0).Value

        'Set the ItemID for the Quote for updating the Item Quote record
        Dim strItemID As String = dgItems.ActiveRow.Cells("ItemID").Value.ToString

        'Set the QuoteItemID for the Quote for updating the Item Quote record
        Dim strQuoteItemID As String = dgItems.ActiveRow.Cells("QuoteItemID").Value.ToString

        'Show the Add/Remove Item Form
        Dim frm As New frmQuoteItemEdit(strItemID, strQuoteItemID, 1)
        frm.ShowDialog()

        'When closing the form check value of the public quote ID to see if anything has been completed
        If g_lngQuoteID <> Nothing Then

            'Repopulate items grid and quote total
            RecalculateSectionTotal()
            PopulateItemsDisplay()
            DisplayQuoteTotal()

        End If

    End Sub

#End Region

#Region "Quote Followup"

    Private Sub dgFollowup_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgFollowup.MouseDoubleClick
        'Edit Followup

        'Check if a record is selected
        If dgFollowup.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If dgFollowup.ActiveRow.Cells(0).Value Is Nothing Then
            MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
            Exit Sub
        End If

        'Set the Quote Followup ID
        g_lngQuoteFollowupID = dgFollowup.ActiveRow.Cells(0).Value

        'Show the Quote Followup form
        Dim frm As New frmQuoteFollowupEdit
        ' frmQuoteFollowupEdit takes no arguments, so the followup to edit is passed only through
        ' g_lngQuoteFollowupID.
        frm.ShowDialog()

        'When closing the form check value of the public quote ID to see if anything has been completed
        If g_lngQuoteID <> Nothing Then

            'Repopulate grid
            PopulateFollowupGrid(g_lngQuoteID)

        End If

    End Sub

#End Region

#Region "Tab Control"

    Private Sub tabQuote_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tabQuote.SelectedTabChanged

        Dim strTabKey As String = tabQuote.ActiveTab.Key

        ' Tab keys map to explorer bar groups by index: Items to group 1 and Followup to group 2.
        ' uebQuote_GroupClick maps them back to tabs 0 and 1, so the two must change together.
        Select Case strTabKey

            Case Is = "Items"
                uebQuote.Groups(1).Selected = True

            Case Is = "Followup"
                uebQuote.Groups(2).Selected = True

        End Select
    End Sub
    Private Sub lstbarAction_GroupSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.GroupEventArgs)

        ' This matches on the group's caption text, not on a key.
        Dim strGroupKey As String = e.Group.Text

        Select Case strGroupKey

            Case Is = "Items"

                'Show Items tab
                tabQuote.Tabs(0).Selected = True

            Case Is = "Followup"

                'Show Followup tab
                tabQuote.Tabs(1).Selected = True

        End Select
    End Sub
    Private Sub uebQuote_GroupClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uebQuote.GroupClick

        ' This matches on the group's caption text, not its Key, so renaming a group's caption
        ' stops it switching tabs.
        Dim strGroupKey As String = e.Group.Text

        Select Case strGroupKey

            Case Is = "Items"

                'Show Items tab
                tabQuote.Tabs(0).Selected = True

            Case Is = "Followup"

                'Show Followup tab
                tabQuote.Tabs(1).Selected = True

        End Select
    End Sub

#End Region

    ''' <summary>
    ''' The mode comes from shared state. A g_lngQuoteID above 0 loads that quote, further shaped by
    ''' g_blnCopyQuote and g_blnCopyQuoteWithItems. A value of 0 or less starts a new quote with
    ''' configured defaults.
    ''' </summary>
    Private Sub PopulateForm()

        'This sub puts any values into the fields if the quote already
        'exists
        Try

            'Populate Form
            If g_lngQuoteID > 0 Then

                'Get the quote record
                Dim dsQuote As DataSet = clsDatabaseFunctions.QuoteGetDatasetByQuoteID(g_lngQuoteID)

                ' A quote ID with no matching record makes Rows(0) throw, which the Catch below
                ' passes to ExceptionHandler.
                With dsQuote.Tables(0).Rows(0)

                    'Load the list of sections unless the quote is being copied
                    If Not g_blnCopyQuote Then
                        LoadSectionIDList()
                    End If

                    ' Setting the trading name fires cmbTradingName_TextChanged, which overwrites
                    ' txtQuoteNo with a fresh number. The quote number must therefore be written
                    ' after this line, as it is below.
                    cmbTradingName.Value = .Item("TradingNameID")
                    ' Setting the employee fires cmbEmployeeFirstName_TextChanged, which loads the
                    ' last name, email and position of that contact.
                    cmbEmployeeFirstName.Value = .Item("qEmployeeContactContactID")

                    'A copied quote gets a new number and today's date
                    If g_blnCopyQuote Or g_blnCopyQuoteWithItems Then
                        txtQuoteNo.Text = GenerateQuoteNo()
                        cmbQuoteDate.Value = Now.Date
                    Else
                        txtQuoteNo.Text = .Item("QuoteNo")
                        ' .Date drops the time part, so the picker shows the day only.
                        cmbQuoteDate.Value = CDate(.Item("QuoteDateTime")).Date
                    End If

                    ' Setting the customer fires cmbCustomer_TextChanged, which rebinds the
                    ' contact list and clears the contact and its details. The customer must be
                    ' set before the contact on the next line.
                    cmbCustomer.Value = .Item("qQuoteCustomerCompanyCompanyID")
                    ' Setting the contact fires cmbCustomerFirstName_TextChanged, which fills the
                    ' last name, phone, fax and email from the database.
                    cmbCustomerFirstName.Value = .Item("qCustomerContactContactID")
                    txtMessage.Text = .Item("QuoteMessage")

                    'Display items and sections
                    PopulateItemsDisplay()
                    DisplaySectionCount()

                    'Followups are not copied
                    If Not g_blnCopyQuote And Not g_blnCopyQuoteWithItems Then
                        PopulateFollowupGrid(g_lngQuoteID)
                    End If

                    DisplayQuoteTotal()

                    txtQuoteDescription.Text = .Item("QuoteDescription")
                    cmbEstConversionDate.Value = .Item("QuoteEstConversionDate")
                    ' QuoteEstSuccessRate is stored as a percentage and the track bar counts steps
                    ' of 25, so a stored 75 shows as 3 and 100 as 4.
                    tbSuccessPercentage.Value = .Item("QuoteEstSuccessRate") / 25
                    cmbActConversionDate.Value = .Item("QuoteActConversionDate")
                    ' Stored freight is shown rounded to whole units, while a new quote's default
                    ' keeps two decimals. Math.Round rounds halves to even, so 12.5 shows as 12
                    ' and 13.5 as 14.
                    txtFreight.Text = Math.Round(.Item("QuoteFreight"), 0)
                    cmbStage.Value = .Item("StageID")
                    cmbPayment.Value = .Item("PaymentID")
                    cmbReferral.Value = .Item("ReferralID")
                    ' These two values always come from configuration, for existing quotes as
                    ' well, and never from the quote record.
                    txtCurrencyVariation.Text = clsDatabaseFunctions.ConfigurationGetValue("Currency Variation")
                    txtLostTo.Text = .Item("QuoteLostTo")
                    txtProfIndemnity.Text = clsDatabaseFunctions.ConfigurationGetValue("Professional Indemnity")
                    chkQuoteIsVerbal.Checked = .Item("QuoteIsVerbal")

                End With

            Else

                'New quote defaults
                txtQuoteNo.Text = GenerateQuoteNo()
                ' Only a new quote gets a generated section code.
                txtSectionCode.Text = GenerateSectionCode()
                ' CDbl throws when the Freight setting is not a number. The Catch then takes over,
                ' and the two settings below stay unset.
                txtFreight.Text = Math.Round(CDbl(clsDatabaseFunctions.ConfigurationGetValue("Freight")), 2)
                txtCurrencyVariation.Text = clsDatabaseFunctions.ConfigurationGetValue("Currency Variation")
                txtProfIndemnity.Text = clsDatabaseFunctions.ConfigurationGetValue("Professional Indemnity")

            End If

        Catch ex As Exception

            ' Fields set before the failing step keep their values, so after an error the form can
            ' be partly filled.
            ExceptionHandler(ex)

        End Try

    End Sub

End Class
