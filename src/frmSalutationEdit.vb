' Adds or edits a single salutation name: when the global g_lngSalutationID is 0 it adds a new
' entry, otherwise it changes the existing row, so that global must be set before the form loads.
' Loading fills the text box from the database. Save & Exit runs ValidateForm before writing, then
' sets DialogResult to OK.
Imports Infragistics.Win

Public Class frmSalutationEdit

#Region "Form Functions"

    Private Sub frmSalutationEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PopulateData(g_lngSalutationID)
    End Sub

#End Region

#Region "Populate Data"

    Private Sub PopulateData(ByVal lngSalutationID As Long)
        ' An ID of 0 means a new entry, so the text box is left empty.
        If CType(lngSalutationID, Long) <> 0 Then
            Dim dtsTemp As New ValtatiaQuote.xSalutationDataSet
            Dim dtsSalutation As New ValtatiaQuote.xSalutationDataAdapter

            'load the salutation info from the database
            dtsSalutation.Fill(dtsTemp, lngSalutationID)
            ' Assumes Fill returned at least one row for this ID.
            Me.txtSalutation.Text = dtsTemp.Tables(0).Rows(0).Item("SalutationName")
        End If
    End Sub

#End Region

#Region "Verification Functions"

    Private Function ValidateForm() As Boolean

        Dim dtsTemp As DataSet
        Dim drwTemp As DataRow

        Try
            If String.IsNullOrEmpty(Trim(txtSalutation.Text)) = True Then
                MsgBox("Please enter a salutation.", MsgBoxStyle.Exclamation, "Missing Data")
                txtSalutation.Focus()
                txtSalutation.SelectAll()
                Return (False)
            End If

            'check the database for duplicate salutation entries
            dtsTemp = clsDatabaseFunctions.SalutationGetDataset(Trim(txtSalutation.Text))

            For Each drwTemp In dtsTemp.Tables(0).Rows
                ' Skips the row being edited, so saving an unchanged name is not reported as a
                ' duplicate.
                If drwTemp.Item("SalutationID") <> g_lngSalutationID Then
                    ' Compares against the trimmed text, which is the same value that is later
                    ' saved.
                    If drwTemp.Item("SalutationNAme") = Trim(txtSalutation.Text) Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtSalutation.Focus()
                        txtSalutation.SelectAll()
                        Return (False)
                    End If
                End If
            Next

            Return (True)
        Catch ex As Exception
            ' Any error during the duplicate lookup blocks the save.
            ExceptionHandler(ex)
            Return (False)
        End Try
    End Function

#End Region

#Region "Save & Exit Button"

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' DialogResult is set only after a valid save, so failed validation leaves the form
            ' open.
            If Me.ValidateForm() = True Then
                ' For example, ID 0 inserts a new row, while ID 5 updates row 5.
                If g_lngSalutationID = 0 Then
                    'insert into the database here
                    clsDatabaseFunctions.SalutationInsert(Me.txtSalutation.Text.Trim)
                Else
                    clsDatabaseFunctions.SalutationUpdate(g_lngSalutationID, Me.txtSalutation.Text.Trim)
                End If

                'exit the form
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

#End Region

End Class
