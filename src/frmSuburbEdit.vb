' Adds a suburb after checking it. Saving first requires a non-empty name and a database lookup on
' that name that returns no rows. Only then does it insert the name and set the dialog result to
' OK.
Imports VB = Microsoft.VisualBasic
Public Class frmSuburbEdit

    Private Function ValidateForm() As Boolean

        Try
            If String.IsNullOrEmpty(txtSuburb.Text) Then
                MsgBox("Please enter a suburb.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Missing Data")
                txtSuburb.Focus()
                txtSuburb.SelectAll()
                Return False
            End If

            Dim dtsSuburbs As DataSet
            dtsSuburbs = clsDatabaseFunctions.SuburbGetDataset(txtSuburb.Text)
            ' The body runs only when the lookup returns at least one row, so any match blocks the
            ' save. An empty result falls through to Return True.
            For Each rowSuburb As DataRow In dtsSuburbs.Tables(0).Rows
                If dtsSuburbs.Tables(0).Rows.Count >= 1 Then
                    MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Duplicate Entry")
                    txtSuburb.Focus()
                    txtSuburb.SelectAll()
                    Return False
                End If
            Next

        Catch ex As Exception
            ExceptionHandler(ex)
            ' An error during validation counts as failure, so no insert is attempted.
            Return False
        End Try

        Return True
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            If ValidateForm() Then
                clsDatabaseFunctions.SuburbInsert(txtSuburb.Text)
                ' This is left unset when validation fails, so the user can correct the entry.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub
End Class
