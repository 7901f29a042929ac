' Dialog that adds a new referral or edits an existing one, chosen by the shared g_lngReferralID.
' On load, a nonzero ID fills the description box and the active checkbox from the first row the
' referral data adapter returns. Saving first validates that the description is present and not
' used by another referral ID, then inserts or updates through clsDatabaseFunctions and returns
' OK.
Imports ValtatiaQuote

Public Class frmReferralAddEdit

    Private Sub frmReferralAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateData(g_lngReferralID)
    End Sub

    Private Sub PopulateData(ByVal lngReferralID As Int64)

        ' Nothing for an Int64 is 0, so ID 0 means a new referral and leaves the controls at their
        ' designer defaults.
        If Not lngReferralID = Nothing Then

            Dim q_tblData As New qReferralDataSet
            Dim daReferral As New qReferralDataAdapter

            daReferral.Fill(q_tblData, lngReferralID)

            txtReferralDescription.Text = q_tblData.Tables(0).Rows(0).Item("ReferralDescription")
            chkReferralActive.Checked = q_tblData.Tables(0).Rows(0).Item("ReferralIsActive")

        End If

    End Sub

    Private Function ValidateForm() As Boolean
        Try
            If String.IsNullOrEmpty(txtReferralDescription.Text) Then
                MsgBox("Please enter a referral description.", MsgBoxStyle.Exclamation, "Missing Data")
                txtReferralDescription.Focus()
                txtReferralDescription.SelectAll()
                Return False
            End If

            ' Only the referrals this lookup returns for the typed description are checked for
            ' duplicates below.
            Dim tblReferral As DataSet = clsDatabaseFunctions.ReferralGetDataset(txtReferralDescription.Text)

            ' Check for referral duplicates.

            For Each dtrReferralRow As DataRow In tblReferral.Tables(0).Rows
                ' Skipping the row with the form's own ID lets an edit keep its name: editing ID 5
                ' named "Web" passes, but another ID named "Web" fails.
                If dtrReferralRow.Item("ReferralID") <> g_lngReferralID Then
                    If dtrReferralRow.Item("ReferralDescription") = txtReferralDescription.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtReferralDescription.Focus()
                        txtReferralDescription.SelectAll()
                        Return False
                    End If
                End If
            Next

            Return True

        Catch ex As Exception
            ' A lookup error counts as invalid, so the save handler writes nothing.
            ExceptionHandler(ex)
            Return False
        End Try

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            If ValidateForm() = True Then

                ' The same zero test as PopulateData: 0 inserts, and any other ID updates that
                ' record.
                If g_lngReferralID = Nothing Then

                    Call clsDatabaseFunctions.ReferralInsert(txtReferralDescription.Text, chkReferralActive.Checked)

                Else

                    Call clsDatabaseFunctions.ReferralUpdate(g_lngReferralID, txtReferralDescription.Text, chkReferralActive.Checked)

                End If

                ' Setting OK here closes the dialog, so the caller sees OK only after a successful
                ' insert or update.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
End Class
