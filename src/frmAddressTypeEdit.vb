''' <summary>
''' Adds one address type, opened by the "..." button beside the address type list of
''' frmAddressEdit. Returns OK only after the new type has been inserted, so the caller reloads its
''' list then and only then.
''' </summary>
Public Class frmAddressTypeEdit

#Region " Methods "

    ''' <summary>
    ''' An empty name or a name that is already stored is refused with the sibling forms' messages.
    ''' AddressTypeGetDataset matches on "contains", so each returned row is compared again and only
    ''' an equal name (ignoring case and outer spaces) counts as a duplicate.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim dtsAddressTypes As DataSet
        Dim strAddressType As String = txtAddressType.Text.Trim

        Try
            If String.IsNullOrEmpty(strAddressType) Then
                MsgBox("Please enter an address type.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Missing Data")
                txtAddressType.Focus()
                txtAddressType.SelectAll()
                Return False
            End If

            dtsAddressTypes = clsDatabaseFunctions.AddressTypeGetDataset(strAddressType)
            For Each rowAddressType As DataRow In dtsAddressTypes.Tables(0).Rows
                If String.Equals(CStr(rowAddressType("AddressTypeName")).Trim, strAddressType, StringComparison.OrdinalIgnoreCase) Then
                    MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Duplicate Entry")
                    txtAddressType.Focus()
                    txtAddressType.SelectAll()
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
                ' New address types are shown in the lists, as the seeded Postal and Physical are.
                If clsDatabaseFunctions.AddressTypeInsert(txtAddressType.Text.Trim, True) Then
                    ' Closes the dialog and tells frmAddressEdit to reload its address types.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    MsgBox("The address type could not be saved.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Save Failed")
                End If
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

End Class
