''' <summary>
''' Shows one company's details together with its address and contact grids, and lets the user save
''' the details or open edit dialogs for addresses and contacts. On load, PopulateForm reads the
''' single company row matched by the "Default" address type and returns its ID. That ID is kept in
''' the shared g_lngCompanyID and used to fill both grids. The menu handler later uses the same
''' shared ID to save the company and to refresh the grids after each dialog closes. The address or
''' contact to edit is handed over through g_lngAddressID or g_lngContactID, set just before each
''' dialog opens, so Load must have run before any menu action.
''' </summary>
Public Class frmCompanyInfoView

    ''' <summary>
    ''' Returns the company ID when exactly one row matches. Otherwise it returns lngErrorCode,
    ''' which is never assigned and so keeps the Integer default of 0; the text boxes are then left
    ''' as they were.
    ''' </summary>
    Private Function PopulateForm() As Integer

        Dim daVwCompanies As New ValtatiaQuote.vwCompaniesDataAdapter
        Dim dsVwCompanies As New ValtatiaQuote.vwCompaniesDataSet
        Dim lngErrorCode As Integer
        Dim daddresstype As String
        daddresstype = "Default"
        daVwCompanies.Fill(dsVwCompanies, "", "", daddresstype, True, False)
        ' Zero rows and several rows are treated alike. Neither fills the form, and both yield 0,
        ' so Load then fills both grids for ID 0.
        If dsVwCompanies.Tables(0).Rows.Count = 1 Then
            ' The view's columns are read by position: 0 is the ID, 1 the code, 2 the name, 3 the
            ' ABN, 6 the note and 8 the website. Reordering the view's columns breaks this mapping.
            txtCode.Text = dsVwCompanies.Tables(0).Rows(0).Item(1).ToString()
            txtName.Text = dsVwCompanies.Tables(0).Rows(0).Item(2).ToString()
            txtABN.Text = dsVwCompanies.Tables(0).Rows(0).Item(3).ToString()
            txtNote.Text = dsVwCompanies.Tables(0).Rows(0).Item(6).ToString()
            txtWebsite.Text = dsVwCompanies.Tables(0).Rows(0).Item(8).ToString()
            ' The cell is an Object that is converted implicitly to Integer. A DBNull ID would
            ' raise an exception here rather than yield 0.
            PopulateForm = dsVwCompanies.Tables(0).Rows(0).Item(0)
        Else
            PopulateForm = lngErrorCode
        End If

    End Function

    ''' <summary>
    ''' Fills the address view for the given company and hands the dataset to uspAddresses. The
    ''' navigator is shown, and pointed at dgAddresses, only when at least one row came back; an
    ''' empty result hides it.
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)

        Dim daVwAddress As New ValtatiaQuote.vwAddressDataAdapter
        Dim dsVwAddress As New ValtatiaQuote.vwAddressDataSet

        daVwAddress.Fill(dsVwAddress, ID)
        uspAddresses.Populate(dsVwAddress)

        If IsNothing(dsVwAddress) = False Then
            If dsVwAddress.Tables(0).Rows.Count > 0 Then
                gridNavAddress.MyGrid = dgAddresses
                gridNavAddress.Visible = True
            Else
                gridNavAddress.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Columns are configured by position, so they must match the view's column order. Column 0 is
    ''' hidden but still holds the address ID that the Update menu item reads through Cells(0).
    ''' </summary>
    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        With dgAddresses.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Width = 100
            .Bands(0).Columns(1).Header.Caption = "Type"
            .Bands(0).Columns(2).Width = 100
            .Bands(0).Columns(3).Width = 100
            .Bands(0).Columns(4).Width = 100
            .Bands(0).Columns(4).Header.Caption = "Suburb"
            .Bands(0).Columns(5).Width = 100
            .Bands(0).Columns(5).Header.Caption = "Postcode"
            .Bands(0).Columns(6).Width = 100
            .Bands(0).Columns(6).Header.Caption = "State"
            .Bands(0).Columns(7).Width = 100
            .Bands(0).Columns(7).Header.Caption = "Country"
            .Bands(0).Columns(8).Hidden = True
        End With
    End Sub

    ''' <summary>
    ''' Mirrors PopulateAddressGrid for contacts. The extra True argument is passed to the adapter
    ''' as it stands.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)

        Dim daVwContact As New ValtatiaQuote.vwCompanyInfoContactsDataAdapter
        Dim dsVwContact As New ValtatiaQuote.vwCompanyInfoContactsDataSet

        daVwContact.Fill(dsVwContact, ID, True)
        uspContacts.Populate(dsVwContact)

        If IsNothing(dsVwContact) = False Then
            If dsVwContact.Tables(0).Rows.Count > 0 Then
                gridNavContact.MyGrid = dgContacts
                gridNavContact.Visible = True
            Else
                gridNavContact.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Column 0 is hidden but carries the contact ID read by the Update menu item. Column 7 is
    ''' hidden even though it gets a width and caption; those settings take effect only if the
    ''' column is shown again.
    ''' </summary>
    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        With dgContacts.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Width = 100
            .Bands(0).Columns(1).Header.Caption = "Code"
            .Bands(0).Columns(2).Width = 100
            .Bands(0).Columns(2).Header.Caption = "Position"
            .Bands(0).Columns(3).Width = 100
            .Bands(0).Columns(3).Header.Caption = "Salute"
            .Bands(0).Columns(4).Width = 100
            .Bands(0).Columns(4).Header.Caption = "First Name"
            .Bands(0).Columns(5).Width = 100
            .Bands(0).Columns(5).Header.Caption = "Last Name"
            .Bands(0).Columns(6).Width = 100
            .Bands(0).Columns(6).Header.Caption = "Phone 1"
            .Bands(0).Columns(7).Hidden = True
            .Bands(0).Columns(7).Width = 100
            .Bands(0).Columns(7).Header.Caption = "Phone 2"
            .Bands(0).Columns(8).Width = 100
            .Bands(0).Columns(8).Header.Caption = "Mobile"
            .Bands(0).Columns(9).Width = 100
            .Bands(0).Columns(9).Header.Caption = "Fax"
            .Bands(0).Columns(10).Width = 100
            .Bands(0).Columns(10).Header.Caption = "Email"
            .Bands(0).Columns(11).Width = 100
            .Bands(0).Columns(11).Header.Caption = "Note"
            .Bands(0).Columns(12).Hidden = True
        End With
    End Sub

    ''' <summary>
    ''' Order matters here. PopulateForm yields the key for both grids, and storing it in
    ''' g_lngCompanyID first lets later menu actions save and refresh against the same company.
    ''' </summary>
    Private Sub frmCompanyInfoView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lngCompanyID As Integer
        lngCompanyID = PopulateForm()
        g_lngCompanyID = lngCompanyID
        PopulateAddressGrid(lngCompanyID)
        PopulateContactGrid(lngCompanyID)
    End Sub

    ''' <summary>
    ''' Dispatches first on the clicked item's group caption, then on the item's own caption. Both
    ''' are plain string matches, so renaming a menu group or item silently disables its branch.
    ''' </summary>
    Private Sub uebMainMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick

        Dim strMainClicked As String
        strMainClicked = e.Item.Group.Text
        Select Case strMainClicked
            Case "Company Information"
                Select Case e.Item.Text
                    Case "Save"
                        ' save the data
                        Dim ds As DataSet
                        Dim daddresstypeid, rv As Object

                        ' Looks up the "Default" company type. Item 0 of its single row is passed
                        ' to CompanyUpdate as the address type ID. Zero or several matches block
                        ' the save and show a message instead.
                        ds = CompanyTypeGetDataset("Default", False)
                        If ds.Tables(0).Rows.Count = 1 Then
                            daddresstypeid = ds.Tables(0).Rows(0).Item(0)

                            ' Saves the text box values against the ID captured at load. If that
                            ' ID is 0, because no single company was found, the update targets ID
                            ' 0.
                            CompanyUpdate(g_lngCompanyID, txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, daddresstypeid, txtWebsite.Text)
                            MsgBox("Company Information Saved", , "Saved Data")
                        Else
                            MsgBox("Default Address Type doesnot exists", , "Dafault Address Type")
                        End If


                    Case Else
                        Exit Sub
                End Select

            Case "Addresses"
                Select Case e.Item.Text
                    Case "Insert"

                        ' An ID of 0 is written to the shared address ID before the dialog opens.
                        ' Update falls back to the same value when no ID can be read from the
                        ' grid.
                        g_lngAddressID = 0

                        Dim frmAddresses As New frmAddressEdit

                        ' ShowDialog is modal, so the dialog is disposed and the grid refreshed
                        ' only after the user closes it.
                        frmAddresses.ShowDialog()
                        frmAddresses.Dispose()

                        PopulateAddressGrid(g_lngCompanyID)

                    Case "Update"

                        ' With no active row the click does nothing.
                        If IsNothing(dgAddresses.ActiveRow) = True Then
                            Exit Sub
                        Else
                            Try

                                ' The ID comes from hidden column 0. If the value is Nothing, or
                                ' its conversion to the shared ID throws (for example on DBNull),
                                ' the ID falls back to 0, as for Insert.
                                If IsNothing(dgAddresses.ActiveRow.Cells(0).Value) = False Then
                                    Dim daid, rv As Object
                                    daid = dgAddresses.ActiveRow.Cells(0).Value
                                    g_lngAddressID = daid
                                Else
                                    g_lngAddressID = 0
                                End If

                            Catch ex As Exception
                                g_lngAddressID = 0
                            End Try

                            Dim frmAddresses As New frmAddressEdit

                            frmAddresses.ShowDialog()
                            frmAddresses.Dispose()

                            PopulateAddressGrid(g_lngCompanyID)

                        End If

                    Case "Delete"
                        Dim var As MsgBoxResult
                        var = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")

                End Select

            Case "Contacts"
                Select Case e.Item.Text
                    Case "Insert"

                        ' Same flow as the address Insert: reset the shared contact ID, show the
                        ' dialog modally, dispose it and refresh the contact grid.
                        g_lngContactID = 0

                        Dim frmContacts As New frmContactEdit

                        frmContacts.ShowDialog()
                        frmContacts.Dispose()

                        PopulateContactGrid(g_lngCompanyID)

                    Case "Update"

                        If IsNothing(dgContacts.ActiveRow) = True Then
                            Exit Sub
                        Else
                            Try

                                ' Reads the contact ID from hidden column 0, with the same
                                ' fallback to 0 when it is missing or cannot be converted.
                                If IsNothing(dgContacts.ActiveRow.Cells(0).Value) = False Then
                                    Dim daid, rv As Object
                                    daid = dgContacts.ActiveRow.Cells(0).Value
                                    g_lngContactID = daid
                                Else
                                    g_lngContactID = 0
                                End If

                            Catch ex As Exception
                                g_lngContactID = 0
                            End Try

                            Dim frmContacts As New frmContactEdit

                            frmContacts.ShowDialog()
                            frmContacts.Dispose()

                            PopulateContactGrid(g_lngCompanyID)

                        End If

                    Case "Delete"
                End Select

        End Select

    End Sub

End Class
