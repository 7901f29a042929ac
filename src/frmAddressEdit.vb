' Edits one address for the current company through lookup dropdowns and two text lines. On load
' it binds the address type, suburb, postcode, state and country dropdowns from
' clsDatabaseFunctions datasets. It then fills the controls from the stored address when the
' shared g_lngAddressID is nonzero. Each lookup has a button that opens that lookup's edit dialog
' and rebinds only that dropdown when the dialog returns OK. Saving validates the form, chooses
' between update and insert using g_lngAddressID and the company's existing addresses, and sets
' the form's DialogResult to OK on success.
Imports ValtatiaQuote

Public Class frmAddressEdit

    Private Sub frmAddressEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lookups are bound before PopulateForm runs, so each dropdown already holds the rows
        ' whose IDs PopulateForm assigns as values.
        Call PoplulateAddressTypes()
        Call PoplulateSuburbs()
        Call PoplulatePostcodes()
        Call PoplulateStates()
        Call PoplulateCountries()

        ' A g_lngAddressID of 0 means a new address, and PopulateForm then leaves every control as
        ' bound.
        Call PopulateForm(g_lngAddressID)

    End Sub

    ''' <summary>
    ''' Rebinds the address type dropdown from a fresh dataset; ValueMember makes the control's
    ''' Value the AddressTypeID that the save and GetAddressID use, while the name is what the user
    ''' sees.
    ''' </summary>
    Private Sub PoplulateAddressTypes()

        Dim dsTypes As DataSet

        dsTypes = clsDatabaseFunctions.AddressTypeGetDataset("")
        cmbAddressTypes.DataSource = dsTypes
        cmbAddressTypes.DisplayMember = "AddressTypeName"
        cmbAddressTypes.ValueMember = "AddressTypeID"
        cmbAddressTypes.DataBind()

    End Sub

    Private Sub cmbAddressTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        ' Hides the first column and captions and widens the second, leaving one visible column in
        ' the dropdown list.
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Address Type"
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

    Private Sub PoplulateSuburbs()

        Dim ds As DataSet

        ds = clsDatabaseFunctions.SuburbGetDataset("")
        cmbSuburbs.DataSource = ds
        cmbSuburbs.DisplayMember = "SuburbName"
        cmbSuburbs.ValueMember = "SuburbID"
        cmbSuburbs.DataBind()

    End Sub

    Private Sub cmbSuburbs_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        cmbSuburbs.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Suburbs"
        cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

    Private Sub PoplulatePostcodes()

        Dim ds As DataSet

        ds = clsDatabaseFunctions.PostcodeGetDataset("")
        cmbPostcode.DataSource = ds
        cmbPostcode.DisplayMember = "PostcodeNumber"
        cmbPostcode.ValueMember = "PostcodeID"
        cmbPostcode.DataBind()

        ' Reselects the postcode held in g_lngPostCodeID, which btnPostcodes_Click stores before
        ' opening the postcode dialog, so the choice survives this rebind; on load a leftover
        ' positive value preselects a postcode that PopulateForm may then replace.
        If g_lngPostCodeID > 0 Then cmbPostcode.Value = g_lngPostCodeID

    End Sub

    Private Sub cmbPostcode_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        cmbPostcode.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cmbPostcode.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Postcodes"
        cmbPostcode.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

    Private Sub PoplulateStates()

        Dim ds As DataSet

        ds = clsDatabaseFunctions.StateGetDataset("")
        cmbStates.DataSource = ds
        cmbStates.DisplayMember = "StateName"
        cmbStates.ValueMember = "StateID"
        cmbStates.DataBind()

    End Sub

    Private Sub cmbStates_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        cmbStates.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cmbStates.DisplayLayout.Bands(0).Columns(1).Header.Caption = "States"
        cmbStates.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

    Private Sub PoplulateCountries()

        Dim ds As DataSet

        ds = clsDatabaseFunctions.CountryGetDataset("", "")
        cmbCountries.DataSource = ds
        cmbCountries.DisplayMember = "CountryName"
        cmbCountries.ValueMember = "CountryID"
        cmbCountries.DataBind()

    End Sub

    Private Sub cmbCountries_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        cmbCountries.DisplayLayout.Bands(0).Columns(0).Hidden = True

        ' The country list shows two visible columns: column 1 at width 100 and column 2 at width
        ' 250.
        cmbCountries.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        cmbCountries.DisplayLayout.Bands(0).Columns(1).Width = 100

        cmbCountries.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Countries"
        cmbCountries.DisplayLayout.Bands(0).Columns(2).Width = 250

    End Sub

    Private Sub PopulateForm(ByVal lngAddressID As Long)

        Dim dsAddress As xAddressesDataSet
        Dim daAddress As xAddressesDataAdapter

        ' Only a nonzero ID loads data; only Rows(0) is read, so the fill must return the address
        ' as the first row, and an empty table raises an error when indexed.
        If lngAddressID <> 0 Then
            dsAddress = New xAddressesDataSet
            daAddress = New xAddressesDataAdapter

            daAddress.Fill(dsAddress, lngAddressID)

            ' Assigning Value selects, in each dropdown, the row whose ValueMember matches the
            ' stored ID.
            cmbAddressTypes.Value = dsAddress.Tables(0).Rows(0)("AddressTypeID")
            txtLine1.Text = dsAddress.Tables(0).Rows(0)("AddressLine1")
            txtLine2.Text = dsAddress.Tables(0).Rows(0)("AddressLine2")

            cmbSuburbs.Value = dsAddress.Tables(0).Rows(0)("SuburbID")
            cmbPostcode.Value = dsAddress.Tables(0).Rows(0)("PostcodeID")
            cmbStates.Value = dsAddress.Tables(0).Rows(0)("StateID")
            cmbCountries.Value = dsAddress.Tables(0).Rows(0)("CountryID")
        End If

    End Sub

    Private Sub btnAddressType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddressType.Click

        Dim dlgResult As DialogResult
        Dim dlgType As frmAddressTypeEdit = New frmAddressTypeEdit

        ' ShowDialog blocks until the dialog closes. The result is kept before Dispose so that the
        ' list is rebound only on OK, and a cancelled edit leaves the current list untouched.
        dlgResult = dlgType.ShowDialog
        dlgType.Dispose()
        dlgType = Nothing

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Call PoplulateAddressTypes()
        End If

    End Sub

    Private Sub btnSuburbs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuburbs.Click

        Dim dlgResult As DialogResult
        Dim dlgType As frmSuburbEdit = New frmSuburbEdit

        dlgResult = dlgType.ShowDialog
        dlgType.Dispose()
        dlgType = Nothing

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Call PoplulateSuburbs()
        End If

    End Sub

    Private Sub btnPostcodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPostcodes.Click
        ' Stores the current postcode selection so that PoplulatePostcodes can restore it after
        ' the rebind.
        g_lngPostCodeID = cmbPostcode.Value
        Dim dlgResult As DialogResult
        Dim dlgType As frmPostcodeEdit = New frmPostcodeEdit

        dlgResult = dlgType.ShowDialog
        dlgType.Dispose()
        dlgType = Nothing

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Call PoplulatePostcodes()
        End If

    End Sub

    Private Sub btnStates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStates.Click

        Dim dlgResult As DialogResult
        Dim dlgType As frmStateEdit = New frmStateEdit

        dlgResult = dlgType.ShowDialog
        dlgType.Dispose()
        dlgType = Nothing

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Call PoplulateStates()
        End If

    End Sub

    Private Sub btnCountries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCountries.Click

        Dim dlgResult As DialogResult
        Dim dlgType As frmCountryEdit = New frmCountryEdit

        dlgResult = dlgType.ShowDialog
        dlgType.Dispose()
        dlgType = Nothing

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Call PoplulateCountries()
        End If

    End Sub

    ''' <summary>
    ''' Scans the company's addresses in dataset order and returns the AddressID of the first one
    ''' with the given type, or 0 if none matches. For example, with rows (type 1, ID 10), (type 2,
    ''' ID 11) and (type 2, ID 12), a lookup of type 2 returns 11.
    ''' </summary>
    Private Function GetAddressID(ByVal lngAddressTypeID As Long) As Long

        Dim i As Integer
        Dim ds As DataSet
        Dim lngAddressID As Long

        lngAddressID = 0

        ds = clsDatabaseFunctions.AddressGetDataset(CStr(g_lngCompanyID))

        For i = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i)("AddressTypeID") = lngAddressTypeID Then
                lngAddressID = ds.Tables(0).Rows(i)("AddressID")
                Exit For
            End If
        Next i

        Return lngAddressID

    End Function

    Private Function ValidateForm() As Boolean

        Try

            If cmbAddressTypes.ActiveRow Is Nothing Then
                MsgBox("Please enter a valid address type.", MsgBoxStyle.Exclamation, "Data Error")
                cmbAddressTypes.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(txtLine1.Text) = True Then
                MsgBox("Please enter an address line.", MsgBoxStyle.Exclamation, "Data Missing")
                txtLine1.Focus()
                Return False
            End If

            If cmbSuburbs.ActiveRow Is Nothing Then
                MsgBox("Please enter a valid suburb.", MsgBoxStyle.Exclamation, "Data Error")
                cmbSuburbs.Focus()
                Return False
            End If

            If cmbPostcode.ActiveRow Is Nothing Then
                MsgBox("Please enter a valid postcode.", MsgBoxStyle.Exclamation, "Data Error")
                cmbPostcode.Focus()
                Return False
            End If

            If cmbStates.ActiveRow Is Nothing Then
                MsgBox("Please enter a valid state.", MsgBoxStyle.Exclamation, "Data Error")
                cmbStates.Focus()
                Return False
            End If

            If cmbCountries.ActiveRow Is Nothing Then
                MsgBox("Please enter a valid country.", MsgBoxStyle.Exclamation, "Data Error")
                cmbCountries.Focus()
                Return False
            End If

        Catch ex As Exception
            ' Any exception during validation is reported and treated as invalid, so the save does
            ' not proceed.
            Call ExceptionHandler(ex)
            Return False
        End Try

        Return True

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try

            ' When validation fails, DialogResult stays unset and the form remains open for
            ' correction.
            If ValidateForm() = True Then

                Dim lngAddressID As Long

                ' An existing address (g_lngAddressID <> 0) is updated in place. A new address is
                ' keyed on company and address type: it updates the first stored address of this
                ' type for the company, or inserts one if none exists.
                If g_lngAddressID <> 0 Then
                    lngAddressID = g_lngAddressID
                Else
                    lngAddressID = GetAddressID(cmbAddressTypes.Value)
                End If

                If lngAddressID <> 0 Then
                    ' CInt narrows the Long IDs, so an ID above 2,147,483,647 raises an
                    ' OverflowException, which the Catch below reports.
                    clsDatabaseFunctions.AddressUpdate(CInt(lngAddressID), txtLine1.Text, txtLine2.Text, _
                    cmbAddressTypes.Value, cmbSuburbs.Value, cmbStates.Value, _
                    cmbPostcode.Value, cmbCountries.Value, CInt(g_lngCompanyID))
                Else
                    clsDatabaseFunctions.AddressInsert(txtLine1.Text, txtLine2.Text, _
                        cmbAddressTypes.Value, cmbSuburbs.Value, cmbStates.Value, _
                        cmbPostcode.Value, cmbCountries.Value, CInt(g_lngCompanyID))
                End If

                ' For a form shown with ShowDialog, setting DialogResult closes it and returns OK,
                ' the result that callers check before refreshing, as this form's own lookup
                ' buttons do.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            ' Database or conversion failures are reported here, and the form stays open without a
            ' result.
            Call ExceptionHandler(ex)
        End Try

    End Sub

End Class
