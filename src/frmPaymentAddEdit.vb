''' <summary>
''' Adds or edits one payment record, which the global g_lngPaymentID selects and which must be set
''' before the form loads. A value of zero means a new payment; any other value loads that record's
''' description and active flag into the controls. Saving first validates the description: it must
''' not be empty, and no other record may have the same description. It then inserts or updates
''' according to the same ID and reports the result to the caller through DialogResult.
''' </summary>
Public Class frmPaymentAddEdit

#Region "Form Events"

    Private Sub frmPaymentAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call PopulateData(g_lngPaymentID)

    End Sub

#End Region

#Region "Functions"

    Private Sub PopulateData(ByVal lngPaymentID As Long)

        ' An ID of zero means a new payment, so the controls keep their designer defaults.
        If lngPaymentID = 0 Then
            Exit Sub
        End If

        Dim ds As ValtatiaQuote.qPaymentDataSet
        Dim da As ValtatiaQuote.qPaymentDataAdapter

        ds = New ValtatiaQuote.qPaymentDataSet
        da = New ValtatiaQuote.qPaymentDataAdapter

        da.Fill(ds, lngPaymentID)

        txtPaymentDescription.Text = ds.Tables(0).Rows(0).Item("PaymentDescription")
        chkPaymentActive.Checked = ds.Tables(0).Rows(0).Item("PaymentIsActive")

    End Sub

    Private Function ValidateForm() As Boolean

        Try

            If String.IsNullOrEmpty(txtPaymentDescription.Text) Then
                MsgBox("Please enter a payment description.", MsgBoxStyle.Exclamation, "Missing Data")
                txtPaymentDescription.Focus()
                txtPaymentDescription.SelectAll()
                Return False
            End If

            Dim dsPayment As DataSet
            ' Loads the stored payment rows for the typed description so they can be checked for a
            ' name clash below.
            dsPayment = clsDatabaseFunctions.PaymentGetDataset(txtPaymentDescription.Text)

            For Each drPayment As DataRow In dsPayment.Tables(0).Rows
                ' Skips the record being edited, so re-saving an existing payment under its own
                ' description is allowed; with ID zero every returned row is checked.
                If drPayment.Item("PaymentID") <> g_lngPaymentID Then
                    If drPayment.Item("PaymentDescription") = txtPaymentDescription.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtPaymentDescription.Focus()
                        txtPaymentDescription.SelectAll()
                        Return False
                    End If
                End If
            Next

        Catch ex As Exception
            ExceptionHandler(ex)
            ' Any error during validation blocks the save.
            Return False
        End Try

        Return True

    End Function

#End Region

#Region "Button Events"

    Private Sub btnSaveExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveExit.Click

        Try
            If ValidateForm() = True Then

                If g_lngPaymentID = 0 Then
                    clsDatabaseFunctions.PaymentInsert(txtPaymentDescription.Text, chkPaymentActive.Checked)
                Else
                    clsDatabaseFunctions.PaymentUpdate(g_lngPaymentID, txtPaymentDescription.Text, chkPaymentActive.Checked)
                End If

                ' Set only after a successful insert or update; a failed validation leaves the
                ' form open for correction.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

#End Region

End Class
