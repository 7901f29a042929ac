''' <summary>
''' Adds one state, opened by the "..." button beside the state list of frmAddressEdit. Returns OK
''' only after the new state has been inserted, so the caller reloads its list then and only then.
''' </summary>
Public Class frmStateEdit

#Region " Methods "

    ''' <summary>
    ''' An empty name or a name that is already stored is refused with the sibling forms' messages.
    ''' StateGetDataset matches on "contains", so each returned row is compared again and only
    ''' an equal name (ignoring case and outer spaces) counts as a duplicate.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim dtsStates As DataSet
        Dim strState As String = txtState.Text.Trim

        Try
            If String.IsNullOrEmpty(strState) Then
                MsgBox("Please enter a state.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Missing Data")
                txtState.Focus()
                txtState.SelectAll()
                Return False
            End If

            dtsStates = clsDatabaseFunctions.StateGetDataset(strState)
            For Each rowState As DataRow In dtsStates.Tables(0).Rows
                If String.Equals(CStr(rowState("StateName")).Trim, strState, StringComparison.OrdinalIgnoreCase) Then
                    MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Duplicate Entry")
                    txtState.Focus()
                    txtState.SelectAll()
                    Return False
                End If
            Next

        Catch ex As Exception
            ExceptionHandler(ex)
            ' A lookup error blocks the insert.
            Return False
        End Try

        Return True

    End Function

#End Region

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            If ValidateForm() Then
                If clsDatabaseFunctions.StateInsert(txtState.Text.Trim) Then
                    ' Closes the dialog and tells frmAddressEdit to reload its states.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    MsgBox("The state could not be saved.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Save Failed")
                End If
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

End Class
