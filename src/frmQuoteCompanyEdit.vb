' Lets the user create or edit one company record and manage its trading names, addresses and
' contacts through an explorer bar of actions. The company being edited is identified by the
' shared global g_lngCompanyID, where 0 means a new company that has not been saved yet. Child
' records are edited in separate modal forms, and their IDs are handed over through other globals
' such as g_lngTradingNameID and g_lngAddressID. After each dialog closes, the matching grid is
' reloaded from the database, and the hidden first column of each grid supplies the row ID for the
' Update and Delete actions.
Imports ValtatiaQuote

Public Class frmQuoteCompanyEdit


    Private Sub frmCompanyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Company Type
        PopulateCompanyType()
        ' Others
        PopulateForm(g_lngCompanyID)
        ' Each grid loader returns at once for ID 0, so a new company opens with blank fields and
        ' empty grids.
        PopulateTradingNamesGrid(g_lngCompanyID)
        PopulateAddressGrid(g_lngCompanyID)
        PopulateContactGrid(g_lngCompanyID)

    End Sub
    ''' <summary>
    ''' Columns are read by position: 1 code, 2 name, 3 ABN, 6 note, 7 type, 8 website. A missing
    ''' row or a DBNull in code or name throws, and fields after the failing one stay empty.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Integer)
        ' An ID of 0 stands for an unsaved company, so the fields are left blank.
        If intID = 0 Then Exit Sub
        Dim dSet As New xCompaniesDataSet
        Dim dAdapter As New xCompaniesDataAdapter
        Try
            dAdapter.Fill(dSet, intID)
            Me.txtCode.Text = dSet.Tables(0).Rows(0)(1)
            Me.txtName.Text = dSet.Tables(0).Rows(0)(2)
            Me.txtABN.Text = dSet.Tables(0).Rows(0)(3).ToString()
            Me.txtNote.Text = dSet.Tables(0).Rows(0)(6).ToString()
            ' This value is matched against the CompanyTypeID value member bound in
            ' PopulateCompanyType.
            Me.cmbCoType.Value = dSet.Tables(0).Rows(0)(7)
            Me.txtWebsite.Text = dSet.Tables(0).Rows(0)(8).ToString()
        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Any exception here is caught and shown in a message, and the grid and navigator keep their
    ''' previous state.
    ''' </summary>
    Private Sub PopulateTradingNamesGrid(ByVal ID As Integer)
        Dim Dset As DataSet = Nothing
        ' For ID 0 the method returns before touching the grid, so whatever it showed before stays
        ' in place.
        If ID = 0 Then Exit Sub
        Try
            Dset = clsDatabaseFunctions.TradingNamesGetDataset(ID)
            uspTradingNames.Populate(Dset)

            ' The navigator is shown only when the company has at least one trading name.
            If Dset.Tables(0).Rows.Count > 0 Then
                gridNavTrading.Visible = True
            Else
                gridNavTrading.Visible = False
            End If

            ' The navigator is re-pointed at the grid on every load, not just the first.
            gridNavTrading.MyGrid = dgTradingNames

        Catch ex As Exception
            MessageBox.Show("Error PopulateTradingNamesGrid" & ex.Message)
        End Try

    End Sub

    Private Sub dgTradingNames_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgTradingNames.InitializeLayout
        Me.dgTradingNames.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 holds the record ID that the Update and Delete actions read through
        ' ActiveRow.Cells(0); it is hidden rather than removed so those reads still work.
        Me.dgTradingNames.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dgTradingNames.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        Me.dgTradingNames.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Trading Name"

    End Sub

    ''' <summary>
    ''' This loader has no try block of its own. An exception raised during an explorer bar action
    ''' reaches that handler's outer catch and is shown as "Error Accessing Menu".
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)
        If ID = 0 Then Exit Sub
        Dim Dset As New vwAddressDataSet
        Dim dAdapter As New vwAddressDataAdapter
        ' The adapter fills a typed dataset filtered by the company ID.
        dAdapter.Fill(Dset, ID)
        uspAddresses.Populate(Dset)

        ' The address navigator is visible only when at least one address row came back.
        If Dset.Tables(0).Rows.Count > 0 Then
            gridNavAddress.Visible = True
        Else
            gridNavAddress.Visible = False
        End If

        gridNavAddress.MyGrid = dgAddresses

    End Sub

    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        Me.dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' The hidden column 0 is the address ID that the Update and Delete actions read.
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(0).Hidden = True

        Me.dgAddresses.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"

        ' Columns 2 and 3 get a width but no caption, so their headers keep the names from the
        ' dataset.
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(2).Width = 100

        Me.dgAddresses.DisplayLayout.Bands(0).Columns(3).Width = 100

        Me.dgAddresses.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Suburb"

        Me.dgAddresses.DisplayLayout.Bands(0).Columns(5).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Postcode"

        Me.dgAddresses.DisplayLayout.Bands(0).Columns(6).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(6).Header.Caption = "State"

        Me.dgAddresses.DisplayLayout.Bands(0).Columns(7).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Country"

        ' Column 8 is kept in the data but never displayed.
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(8).Hidden = True

    End Sub

    ''' <summary>
    ''' As with the address grid, exceptions are not caught here; they surface in the explorer bar
    ''' handler's catch.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)
        If ID = 0 Then Exit Sub
        Dim Dset As New vwCompanyInfoContactsDataSet
        Dim dAdapter As New vwCompanyInfoContactsDataAdapter

        ' The same company ID filters the contacts; the third argument is passed as True.
        dAdapter.Fill(Dset, ID, True)
        uspContacts.Populate(Dset)

        If Dset.Tables(0).Rows.Count > 0 Then
            gridNavContact.Visible = True
        Else
            gridNavContact.Visible = False
        End If

        gridNavContact.MyGrid = dgContacts

    End Sub

    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        Me.dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' The hidden column 0 is the contact ID that the Update action assigns to g_lngContactID.
        Me.dgContacts.DisplayLayout.Bands(0).Columns(0).Hidden = True

        Me.dgContacts.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Position"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(3).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Salute"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(4).Header.Caption = "First Name"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(5).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Last Name"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(6).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Phone 1"

        ' Column 7 is hidden, so its width and caption only show if it is made visible again.
        Me.dgContacts.DisplayLayout.Bands(0).Columns(7).Hidden = True
        Me.dgContacts.DisplayLayout.Bands(0).Columns(7).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Phone 2"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(8).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Mobile"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(9).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Fax"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(10).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Email"

        Me.dgContacts.DisplayLayout.Bands(0).Columns(11).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Note"

        ' Column 12 is kept in the data but never displayed.
        Me.dgContacts.DisplayLayout.Bands(0).Columns(12).Hidden = True

    End Sub



    Private Sub PopulateCompanyType()
        Dim Dset As DataSet
        ' Because ValueMember is CompanyTypeID, cmbCoType.Value is the type ID that Save passes to
        ' CompanyInsert and CompanyUpdate, while cmbCoType.Text is the type name.
        Dset = clsDatabaseFunctions.CompanyTypeGetDataset("", True)
        Me.cmbCoType.DataSource = Dset
        Me.cmbCoType.ValueMember = "CompanyTypeID"
        Me.cmbCoType.DisplayMember = "CompanyTypeName"
        Me.cmbCoType.DataBind()
    End Sub

    Private Sub cmbCoType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCoType.InitializeLayout
        ' Column 0 of the dropdown is hidden and column 1 is widened to 200 pixels, so the list
        ' shows one wide visible column.
        Me.cmbCoType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbCoType.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    ''' <summary>
    ''' Chooses the action from the group caption first and then the item caption, so renaming
    ''' either caption in the designer stops the matching branch from running. Any exception thrown
    ''' in a branch, including one from the grid loaders, ends up in the single catch at the bottom
    ''' of this method.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim result As Object
        Dim Dset As DataSet
        Try

            Select Case e.Item.Group.Text
                Case "Company"
                    Select Case e.Item.Text
                        Case "Save"
                            ' A zero ID means the company has never been saved, so it is inserted.
                            ' Its new ID is then found by searching for the code and name just
                            ' entered.
                            If g_lngCompanyID = 0 Then
                                clsDatabaseFunctions.CompanyInsert(Me.txtCode.Text, Me.txtName.Text, Me.txtABN.Text, True, Me.txtNote.Text, Me.cmbCoType.Value, Me.txtWebsite.Text)
                                Dset = clsDatabaseFunctions.CompanyGetDataset(Me.txtCode.Text, Me.txtName.Text, "", True, True)
                                ' The ID is accepted only when the search finds exactly one row.
                                ' If two companies share that code and name, two rows come back,
                                ' the ID stays 0 and the error box is shown.
                                If Dset.Tables(0).Rows.Count = 1 Then
                                    ' Storing the ID makes later Saves take the update branch and
                                    ' lets the child grids load for this company.
                                    g_lngCompanyID = Dset.Tables(0).Rows(0)(0)
                                    MsgBox("Company Saved", MsgBoxStyle.OkOnly, "Saved Data")
                                Else
                                    MsgBox("Error can not save company", MsgBoxStyle.OkOnly, "Error Saved Data")
                                End If
                            Else
                                clsDatabaseFunctions.CompanyUpdate(g_lngCompanyID, Me.txtCode.Text, Me.txtName.Text, Me.txtABN.Text, True, Me.txtNote.Text, Me.cmbCoType.Value, Me.txtWebsite.Text)
                                MsgBox("Company Updated", MsgBoxStyle.OkOnly, "Updated Data")
                            End If


                        Case "Exit"
                            Me.Close()
                    End Select
                Case "Trading Names"
                    ' A trading name needs a parent company ID, so an unsaved company is inserted
                    ' first using the same code and name lookup as Save. On failure Exit Sub stops
                    ' here, and no editor is opened for company 0.
                    If g_lngCompanyID = 0 Then
                        clsDatabaseFunctions.CompanyInsert(Me.txtCode.Text, Me.txtName.Text, Me.txtABN.Text, True, Me.txtNote.Text, Me.cmbCoType.Value, Me.txtWebsite.Text)
                        Dset = clsDatabaseFunctions.CompanyGetDataset(Me.txtCode.Text, Me.txtName.Text, "", True, True)
                        If Dset.Tables(0).Rows.Count = 1 Then
                            g_lngCompanyID = Dset.Tables(0).Rows(0)(0)
                        Else
                            MsgBox("Error can not save company", MsgBoxStyle.OkOnly, "Error Saved Data")
                            Exit Sub
                        End If
                    End If

                    Select Case e.Item.Text
                        Case "Insert"
                            ' Setting g_lngTradingNameID to 0 is all that separates Insert from
                            ' Update, where it gets the active row's ID instead, before
                            ' frmTradingNameAddEdit opens.
                            g_lngTradingNameID = 0
                            Dim fTradingNameAdd As Form = New frmTradingNameAddEdit
                            fTradingNameAdd.ShowDialog()
                            ' A form shown with ShowDialog is not disposed when it closes, so it
                            ' is disposed here before the grid is reloaded to show any changes.
                            fTradingNameAdd.Dispose()
                            PopulateTradingNamesGrid(g_lngCompanyID)
                        Case "Update"
                            ' The row count is checked first so an empty grid gets the "No
                            ' Records" message instead of a failed lookup.
                            If Me.dgTradingNames.Rows.Count <> 0 Then

                                If Not Me.dgTradingNames.ActiveRow.Cells(0).Value Is Nothing Then
                                    g_lngTradingNameID = Me.dgTradingNames.ActiveRow.Cells(0).Value
                                    Dim fTradingNameAdd As Form = New frmTradingNameAddEdit
                                    fTradingNameAdd.ShowDialog()
                                    fTradingNameAdd.Dispose()
                                    PopulateTradingNamesGrid(g_lngCompanyID)
                                Else
                                    MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                                End If

                            Else
                                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                            End If
                        Case "Delete"
                            If Me.dgTradingNames.Rows.Count <> 0 Then
                                If Not Me.dgTradingNames.ActiveRow.Cells(0).Value Is Nothing Then
                                    ' With OkCancel, only the Ok button deletes; Cancel or closing
                                    ' the box leaves the row untouched.
                                    result = MsgBox("Are you sure you want to delete trading name?", MsgBoxStyle.OkCancel, "Delete Trading Name")
                                    Select Case result
                                        Case MsgBoxResult.Ok
                                            ' The cell value is converted implicitly to Long
                                            ' before being passed to TradingNamesDelete.
                                            Dim ID As Long = Me.dgTradingNames.ActiveRow.Cells(0).Value
                                            clsDatabaseFunctions.TradingNamesDelete(ID)
                                            PopulateTradingNamesGrid(g_lngCompanyID)
                                    End Select
                                Else
                                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                                End If
                            Else
                                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                            End If
                    End Select
                Case "Addresses"
                    ' The same lazy insert runs for addresses, so the address editor always works
                    ' against a saved company ID.
                    If g_lngCompanyID = 0 Then ' Then company does not exist yet, put in some basic info first
                        clsDatabaseFunctions.CompanyInsert(Me.txtCode.Text, Me.txtName.Text, Me.txtABN.Text, True, Me.txtNote.Text, Me.cmbCoType.Value, Me.txtWebsite.Text)
                        Dset = clsDatabaseFunctions.CompanyGetDataset(Me.txtCode.Text, Me.txtName.Text, "", True, True)
                        If Dset.Tables(0).Rows.Count = 1 Then
                            g_lngCompanyID = Dset.Tables(0).Rows(0)(0)
                        Else
                            MsgBox("Error can not save company", MsgBoxStyle.OkOnly, "Error Saved Data")
                            Exit Sub
                        End If
                    End If

                    Select Case e.Item.Text
                        Case "Insert"
                            g_lngAddressID = 0
                            Dim fAddressAdd As Form = New frmAddressEdit
                            fAddressAdd.ShowDialog()
                            fAddressAdd.Dispose()
                            PopulateAddressGrid(g_lngCompanyID)
                        Case "Update"
                            Dim cellvalue As Object
                            ' Any failure to read the active row, for example when no row is
                            ' active, sets g_lngAddressID to 0. In that case the editor opens as
                            ' it does for Insert: with no selection the ID is 0 and frmAddressEdit
                            ' receives 0.
                            Try
                                If Not Me.dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then
                                    cellvalue = Me.dgAddresses.ActiveRow.Cells(0).Value
                                    g_lngAddressID = cellvalue
                                Else
                                    g_lngAddressID = 0
                                End If
                            Catch ex As Exception
                                g_lngAddressID = 0
                            End Try

                            Dim fAddressAdd As Form = New frmAddressEdit
                            fAddressAdd.ShowDialog()
                            fAddressAdd.Dispose()
                            PopulateAddressGrid(g_lngCompanyID)
                        Case "Delete"
                            If Me.dgAddresses.Rows.Count <> 0 Then
                                If Not Me.dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then
                                    ' This confirmation uses Yes and No, unlike the OkCancel
                                    ' prompt for trading names, so the Case below checks for
                                    ' MsgBoxResult.Yes.
                                    result = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                                    Select Case result
                                        Case MsgBoxResult.Yes
                                            Dim ID As Long = Me.dgAddresses.ActiveRow.Cells(0).Value
                                            clsDatabaseFunctions.AddressDelete(ID)
                                            PopulateAddressGrid(g_lngCompanyID)
                                    End Select
                                Else
                                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                                End If

                            Else
                                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                            End If
                    End Select
                Case "Contacts"
                    Select Case e.Item.Text

                        Case "Insert"
                            g_lngContactID = 0
                            ' The contact editor gets the type name shown in the combo, not its
                            ' ID, through g_strCoType.
                            g_strCoType = Me.cmbCoType.Text
                            Dim fContactEdit As Form = New frmQuoteContactEdit
                            fContactEdit.ShowDialog()
                            fContactEdit.Dispose()
                            PopulateContactGrid(g_lngCompanyID)
                        Case "Update"
                            Dim cellvalue As Object
                            g_strCoType = Me.cmbCoType.Text
                            ' As with addresses, a missing or unreadable active row falls back to
                            ' contact ID 0, so the editor opens as it does for Insert.
                            Try
                                If Not Me.dgContacts.ActiveRow.Cells(0).Value Is Nothing Then
                                    cellvalue = Me.dgContacts.ActiveRow.Cells(0).Value
                                    g_lngContactID = cellvalue
                                Else
                                    g_lngContactID = 0
                                End If
                            Catch ex As Exception
                                g_lngContactID = 0
                            End Try

                            Dim fContactEdit As Form = New frmQuoteContactEdit
                            fContactEdit.ShowDialog()
                            fContactEdit.Dispose()
                            PopulateContactGrid(g_lngCompanyID)
                        Case "Delete"
                            result = MsgBox("Are you sure you want to delete company contact?", MsgBoxStyle.YesNo, "Delete Data")
                    End Select

            End Select
        Catch ex As Exception
            MessageBox.Show("Error Accessing Menu" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clicking a grid selects the explorer bar group whose actions work on that grid.
    ''' </summary>
    Private Sub dgTradingNames_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTradingNames.Click

        Me.UltraExplorerBar1.Groups("Trading Names").Selected = True

    End Sub

    Private Sub dgContacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgContacts.Click
        Me.UltraExplorerBar1.Groups("Contacts").Selected = True
    End Sub


    Private Sub dgAddresses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAddresses.Click
        Me.UltraExplorerBar1.Groups("Addresses").Selected = True
    End Sub

    ''' <summary>
    ''' Entering any company field, or clicking the type combo, selects the Company group so its
    ''' Save and Exit items are the ones highlighted.
    ''' </summary>
    Private Sub txtCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.Enter
        Me.UltraExplorerBar1.Groups("Company").Selected = True
    End Sub

    Private Sub cmbCoType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCoType.Click
        Me.UltraExplorerBar1.Groups("Company").Selected = True
    End Sub

    Private Sub txtABN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtABN.Enter
        Me.UltraExplorerBar1.Groups("Company").Selected = True
    End Sub

    Private Sub txtName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.Enter
        Me.UltraExplorerBar1.Groups("Company").Selected = True
    End Sub

    Private Sub txtNote_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.Enter
        Me.UltraExplorerBar1.Groups("Company").Selected = True
    End Sub

    Private Sub txtWebsite_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWebsite.Enter
        Me.UltraExplorerBar1.Groups("Company").Selected = True
    End Sub

End Class
