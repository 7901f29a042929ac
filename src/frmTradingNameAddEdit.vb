' Form for adding or editing one trading name, driven by the shared g_lngTradingNameID, where zero
' means a new entry. On load, an existing entry's code and description are read into the text
' boxes. Saving validates the fields and checks the code is unique, then inserts or updates and
' closes the dialog with OK.
Imports ValtatiaQuote

Public Class frmTradingNameAddEdit

    Private Sub frmPaymentAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call PopulateData(g_lngTradingNameID)
    End Sub


    Private Sub PopulateData(ByVal lngTradingNameID As Long)

        Dim objDataSet As qTradingNamesDataSet
        Dim objDataAdapater As qTradingNamesDataAdapter

        ' A zero ID means a new entry, so nothing is loaded and both boxes stay as designed.
        If lngTradingNameID = 0 Then Exit Sub

        objDataSet = New qTradingNamesDataSet
        objDataAdapater = New qTradingNamesDataAdapter

        objDataAdapater.Fill(objDataSet, lngTradingNameID)

        ' Only the first row of the first table is read, so the fill is expected to return the row
        ' for this ID.
        txtTradingNameCode.Text = objDataSet.Tables(0).Rows(0).Item("TradingNameCode")
        txtTradingNameDescription.Text = objDataSet.Tables(0).Rows(0).Item("TradingNameDescription")


    End Sub

    Private Function ValidateForm() As Boolean

        Dim objDataSet As DataSet
        Dim objDataRow As DataRow

        Try

            ' Only empty text is rejected here; text made of spaces passes.
            If String.IsNullOrEmpty(txtTradingNameCode.Text) Then

                MsgBox("Please enter a trading name code.", MsgBoxStyle.Exclamation, "Missing Data")
                txtTradingNameCode.Focus()
                txtTradingNameCode.SelectAll()
                Return False

            End If

            If String.IsNullOrEmpty(txtTradingNameDescription.Text) Then

                MsgBox("Please enter a trading name.", MsgBoxStyle.Exclamation, "Missing Data")
                txtTradingNameDescription.Focus()
                txtTradingNameDescription.SelectAll()
                Return False

            End If

            objDataSet = clsDatabaseFunctions.TradingNamesGetDataset()


            ' Every stored code is compared with the entered one. The row being edited is skipped,
            ' so re-saving its unchanged code is not a duplicate.
            For Each objDataRow In objDataSet.Tables(0).Rows

                'check if code is already in use
                If objDataRow.Item("TradingNameID") <> g_lngTradingNameID Then

                    If objDataRow.Item("TradingNameCode") = txtTradingNameCode.Text Then

                        MsgBox("An entry with this code already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtTradingNameCode.Focus()
                        txtTradingNameCode.SelectAll()
                        Return False

                    End If

                End If


            Next

            Return True

        Catch objException As Exception

            ' Any error counts as failed validation, so btnSaveExit_Click does not save.
            Call ExceptionHandler(objException)
            ValidateForm = False

        End Try



    End Function


    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try

            If ValidateForm() Then

                ' Insert takes the description before the code, plus the company; update takes the
                ' code first.
                If g_lngTradingNameID = 0 Then
                    clsDatabaseFunctions.TradingNamesInsert(txtTradingNameDescription.Text, txtTradingNameCode.Text, g_lngCompanyID)
                Else
                    clsDatabaseFunctions.TradingNamesUpdate(g_lngTradingNameID, txtTradingNameCode.Text, txtTradingNameDescription.Text)

                End If
                ' Set only after a save, so failed validation leaves the form open.
                Me.DialogResult = DialogResult.OK
            End If

        Catch objException As Exception

            Call ExceptionHandler(objException)


        End Try

    End Sub

End Class
