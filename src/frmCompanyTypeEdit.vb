' Edits one company type name, creating a new one when the shared global company type ID is zero
' and updating the stored one otherwise. On load the name for that ID is read into the text box.
' Save first validates that the name is present and, for new entries, not already used, then
' writes through clsDatabaseFunctions and sets DialogResult to OK. The global ID must be set
' before the form loads, because load, validation and save all read it.
Imports ValtatiaQuote

Public Class frmCompanyTypeEdit

    Private Sub frmCompanyTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.g_lngCompanyTypeID)
    End Sub

    Private Sub PopulateForm(ByVal lngCompanyTypeID As Long)
        ' Zero means a new company type, so the text box stays empty.
        If lngCompanyTypeID = 0 Then
            Exit Sub
        End If

        Dim dsCompanyTypes As xCompanyTypesDataSet = New xCompanyTypesDataSet()
        Dim daCompanyTypes As xCompanyTypesDataAdapter = New xCompanyTypesDataAdapter()

        daCompanyTypes.Fill(dsCompanyTypes, lngCompanyTypeID)

        ' The ID must match a stored row, since the name is read from the first row of the first
        ' table.
        txtCompanyType.Text = CStr(dsCompanyTypes.Tables(0).Rows(0)("CompanyTypeName"))
    End Sub

    Private Function ValidateForm() As Boolean
        ' This lookup sits outside the Try, so its exceptions go to the handler in
        ' btnSaveExit_Click.
        Dim dsCompanyTypes As DataSet = clsDatabaseFunctions.CompanyTypeGetDataset(txtCompanyType.Text, True)

        Try
            If String.IsNullOrEmpty(txtCompanyType.Text) = True Then
                MsgBox("Please enter a company type.", MsgBoxStyle.Exclamation, "Missing Data")
                txtCompanyType.Focus()
                txtCompanyType.SelectAll()
                Return False
            End If

            ' Check for unique name
            If ApplicationVariables.g_lngCompanyTypeID = 0 Then
                Dim dr As DataRow
                ' Only new entries reach this loop, and any returned row whose name equals the
                ' typed text blocks the save.
                For Each dr In dsCompanyTypes.Tables(0).Rows
                    If dr("CompanyTypeID") <> ApplicationVariables.g_lngCompanyTypeID Then
                        If dr("CompanyTypeName") = txtCompanyType.Text Then
                            MsgBox("An entry with this name already exists.", MsgBoxStyle.Information, "Duplicate Entry")
                            txtCompanyType.Focus()
                            txtCompanyType.SelectAll()
                            Return False
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
            Return False
        End Try

        Return True
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If ValidateForm() = True Then

                ' The same global ID picks insert for zero and update for any other value.
                If ApplicationVariables.g_lngCompanyTypeID = 0 Then
                    clsDatabaseFunctions.CompanyTypeInsert(txtCompanyType.Text, True)
                Else
                    clsDatabaseFunctions.CompanyTypeUpdate(ApplicationVariables.g_lngCompanyTypeID, txtCompanyType.Text)
                End If

                ' Setting DialogResult closes the form when it is shown as a dialog and reports OK
                ' to the code that opened it.
                DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

End Class
