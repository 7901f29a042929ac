''' <summary>
''' Edits one company record and lists its addresses and contacts in two grids. On load it binds the
''' company-type combo first, so that PopulateForm can set the combo's Value. It then fills the text
''' fields and both grids from the shared g_lngCompanyID, and a zero id leaves the form blank for a
''' new company. The explorer-bar handler inserts or updates the company depending on that id.
''' Address and contact edits open modal child forms after setting the shared g_lngAddressID or
''' g_lngContactID, and the matching grid is refilled once the dialog closes.
''' </summary>
Public Class frmCompanyEdit
    Private Sub PopulateForm(ByVal intID As Int32)
        ' Zero marks a company not yet saved, so nothing is fetched and every field keeps its
        ' designer default.
        If intID = 0 Then
            Exit Sub
        End If
        Dim xCompanies As New ValtatiaQuote.xCompaniesDataSet
        Dim da As New ValtatiaQuote.xCompaniesDataAdapter

        Try
            'firstly Populate the data set with the nessesary data
            da.Fill(xCompanies, intID)
            ' Columns are read by ordinal (1 code, 2 name, 3 ABN, 6 note, 7 type id, 8 website; 4
            ' and 5 are skipped), so the dataset's column order must stay fixed. A DBNull in any
            ' of them makes its assignment throw, and every field after it stays unset.
            txtCode.Text = xCompanies.Tables(0).Rows(0)(1)
            txtName.Text = xCompanies.Tables(0).Rows(0)(2)
            txtABN.Text = xCompanies.Tables(0).Rows(0)(3)
            txtNote.Text = xCompanies.Tables(0).Rows(0)(6)
            ' This matches against the combo's ValueMember CompanyTypeID, which only works because
            ' PopulateCompanyType has already bound the combo.
            cmbCoType.Value = xCompanies.Tables(0).Rows(0)(7)
            txtWebsite.Text = xCompanies.Tables(0).Rows(0)(8)

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub PopulateAddressGrid(ByVal ID As Int32)

        If ID = 0 Then
            Exit Sub
        End If

        Dim vwAddress As New ValtatiaQuote.vwAddressDataSet
        Dim daAddress As New ValtatiaQuote.vwAddressDataAdapter
        ' Fetches the address view rows for the given company id.
        daAddress.Fill(vwAddress, ID)

        uspAddresses.Populate(vwAddress)

        ' The row count decides the navigator: with rows it is pointed at dgAddresses and shown,
        ' and with zero rows it is hidden and MyGrid is left as it was.
        If Not vwAddress Is Nothing Then
            If vwAddress.Tables(0).Rows.Count > 0 Then
                gridNavAddress.MyGrid = dgAddresses
                gridNavAddress.Visible = True
            Else
                gridNavAddress.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs when the grid binds its data and shapes columns by ordinal. Column 0 is hidden but
    ''' still holds the value the Addresses Update case reads from Cells(0). Columns 2 and 3 keep
    ''' their bound column names as headers.
    ''' </summary>
    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        dgAddresses.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgAddresses.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"

        dgAddresses.DisplayLayout.Bands(0).Columns(2).Width = 100

        dgAddresses.DisplayLayout.Bands(0).Columns(3).Width = 100

        dgAddresses.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Suburb"

        dgAddresses.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Postcode"

        dgAddresses.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(6).Header.Caption = "State"

        dgAddresses.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Country"

        dgAddresses.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    Private Sub PopulateContactGrid(ByVal ID As Int32)

        If ID = 0 Then
            Exit Sub
        End If

        Dim vwCompanyInfoContacts As New ValtatiaQuote.vwCompanyInfoContactsDataSet
        Dim daCompanyInfoContacts As New ValtatiaQuote.vwCompanyInfoContactsDataAdapter
        ' Fetches the contact view rows for the given company id.
        daCompanyInfoContacts.Fill(vwCompanyInfoContacts, ID, True)

        uspContacts.Populate(vwCompanyInfoContacts)

        ' Same visibility rule as the address grid: the navigator is shown and bound only when at
        ' least one contact row came back.
        If Not vwCompanyInfoContacts Is Nothing Then
            If vwCompanyInfoContacts.Tables(0).Rows.Count > 0 Then
                gridNavContact.MyGrid = dgContacts
                gridNavContact.Visible = True
            Else
                gridNavContact.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Column ordinals must match the contact view's column order. Hidden column 0 supplies the id
    ''' that the Contacts Update case copies into g_lngContactID.
    ''' </summary>
    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        dgContacts.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgContacts.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        dgContacts.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Position"

        dgContacts.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Salute"

        dgContacts.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(4).Header.Caption = "First Name"

        dgContacts.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Last Name"

        dgContacts.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Phone 1"

        dgContacts.DisplayLayout.Bands(0).Columns(7).Hidden = True

        dgContacts.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Phone 2"

        dgContacts.DisplayLayout.Bands(0).Columns(8).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Mobile"

        dgContacts.DisplayLayout.Bands(0).Columns(9).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Fax"

        dgContacts.DisplayLayout.Bands(0).Columns(10).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Email"

        dgContacts.DisplayLayout.Bands(0).Columns(11).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Note"

        dgContacts.DisplayLayout.Bands(0).Columns(12).Hidden = True

    End Sub

    Private Sub PopulateCompanyType()
        ' The combo's ValueMember is CompanyTypeID and its DisplayMember is CompanyTypeName. Value
        ' therefore yields the id that is saved with the company, while Text yields the name later
        ' copied into g_strCoType.
        Dim ds As DataSet = clsDatabaseFunctions.CompanyTypeGetDataset("", True)

        'Assign datasource to Data Combo
        With cmbCoType
            .DataSource = ds
            .ValueMember = "CompanyTypeID"
            .DisplayMember = "CompanyTypeName"
            .DataBind()
        End With
    End Sub

    Private Sub cmbCoType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCoType.InitializeLayout
        ' Layout by ordinal: the first column is hidden and the second is widened to 200 so it
        ' fills the dropdown.
        cmbCoType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCoType.DisplayLayout.Bands(0).Columns(1).Width = 200

    End Sub

    ''' <summary>
    ''' The order matters: the combo must be bound before PopulateForm sets its Value, and all three
    ''' loaders read the same g_lngCompanyID.
    ''' </summary>
    Private Sub frmCompanyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Populate combo box next to company
        PopulateCompanyType()

        'populate form
        PopulateForm(g_lngCompanyID)

        'populate grids
        PopulateAddressGrid(g_lngCompanyID)
        PopulateContactGrid(g_lngCompanyID)
    End Sub

    ''' <summary>
    ''' Dispatches first on the group caption and then on the item caption. These strings must match
    ''' the explorer-bar items exactly, and an unmatched caption does nothing. Any exception in any
    ''' branch ends in ExceptionHandler.
    ''' </summary>
    Private Sub uebMainMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick
        Try
            Select Case e.Item.Group.Text
                Case "Company"
                    Select Case e.Item.Text
                        Case "Save"
                            ' For a new company the row is inserted, and the new id is then
                            ' recovered by looking the company up by code and name. The id is
                            ' adopted only when exactly one row matches. For example, two
                            ' companies sharing a code and name leave g_lngCompanyID at 0, so the
                            ' next Save inserts again, yet "Company Saved" is still shown.
                            If g_lngCompanyID = 0 Then
                                clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                                Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                                If ds.Tables(0).Rows.Count = 1 Then
                                    g_lngCompanyID = ds.Tables(0).Rows(0)(0)
                                End If
                                MsgBox("Company Saved", MsgBoxStyle.OkOnly, "Saved Data")
                            Else
                                ' A known id takes the update path, which passes the same field
                                ' values plus the id.
                                clsDatabaseFunctions.CompanyUpdate(g_lngCompanyID, txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                                MsgBox("Company Updated", MsgBoxStyle.OkOnly, "Updated Data")
                            End If
                        Case "Exit"
                            Me.Close()
                    End Select

                Case "Addresses"
                    'Check company is present
                    If g_lngCompanyID = 0 Then
                        ' Address records need a company id, so an unsaved company is inserted
                        ' here first. If the lookup does not return exactly one row, an error
                        ' message is shown and no address dialog opens.
                        clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                        If ds.Tables(0).Rows.Count = 1 Then
                            g_lngCompanyID = ds.Tables(0).Rows(0)(0)
                        Else
                            MsgBox("Error can not save company", MsgBoxStyle.OkOnly, "Error Saved Data")
                            Exit Sub
                        End If
                    End If

                    Select Case e.Item.Text
                        Case "Insert"
                            ' Insert clears the shared address id before the modal dialog, whereas
                            ' Update sets it from the grid. In both cases the dialog is disposed
                            ' after it closes and the grid is refilled for the current company.
                            g_lngAddressID = 0
                            Dim frm As New frmAddressEdit()
                            frm.ShowDialog()
                            frm.Dispose()
                            PopulateAddressGrid(g_lngCompanyID)

                        Case "Update"
                            Dim ivalue As System.Object
                            Try
                                ' With no active row, ActiveRow is Nothing and the property access
                                ' throws. The Catch then sets the id to 0, so the dialog opens
                                ' just as it does for Insert. The Object value is converted to
                                ' g_lngAddressID implicitly.
                                If Not dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then
                                    ivalue = dgAddresses.ActiveRow.Cells(0).Value
                                    g_lngAddressID = ivalue
                                Else
                                    g_lngAddressID = 0
                                End If
                            Catch ex As Exception
                                g_lngAddressID = 0
                            End Try
                            Dim frm As New frmAddressEdit()
                            frm.ShowDialog()
                            frm.Dispose()
                            PopulateAddressGrid(g_lngCompanyID)

                        Case "Delete"
                            Dim ivalue As System.Object
                            ivalue = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                    End Select

                Case "Contacts"

                    Select Case e.Item.Text
                        Case "Insert"
                            g_lngContactID = 0
                            ' The contact form receives the company type by its display text
                            ' through g_strCoType. Unlike Addresses, this group does not insert an
                            ' unsaved company, so with g_lngCompanyID at 0 the refill after the
                            ' dialog exits without fetching.
                            g_strCoType = cmbCoType.Text
                            Dim frm As New frmQuoteContactEdit()
                            frm.ShowDialog()
                            frm.Dispose()
                            PopulateContactGrid(g_lngCompanyID)

                        Case "Update"
                            g_strCoType = cmbCoType.Text
                            Dim ivalue As System.Object
                            Try
                                ' Same fallback as addresses: a missing active row or a conversion
                                ' failure leaves g_lngContactID at 0.
                                If Not dgContacts.ActiveRow.Cells(0).Value Is Nothing Then
                                    ivalue = dgContacts.ActiveRow.Cells(0).Value
                                    g_lngContactID = ivalue
                                Else
                                    g_lngContactID = 0
                                End If
                            Catch ex As Exception
                                g_lngContactID = 0
                            End Try


                            Dim frm As New frmQuoteContactEdit()
                            frm.ShowDialog()
                            frm.Dispose()
                            PopulateContactGrid(g_lngCompanyID)

                        Case "Delete"
                            Dim ivalue As System.Object
                            ivalue = MsgBox("Are you sure you want to delete company contact?", MsgBoxStyle.YesNo, "Delete Data")

                    End Select

            End Select
        Catch ex As Exception
            ' Any exception from saving, the lookups or the child dialogs ends up here; the form
            ' stays open.
            ExceptionHandler(ex)
        End Try
    End Sub

End Class
