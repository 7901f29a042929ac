''' <summary>
''' Adds or edits one configuration entry (key, value, PC), with the shared g_strConfigurationKey
''' choosing the mode: empty means a new entry, otherwise that entry is loaded and its key locked.
''' On save, ValidateForm rejects an empty key and, for new entries only, a key already stored for
''' the same PC. Only if validation passes does the click handler insert or update through
''' clsDatabaseFunctions and set an OK result.
''' </summary>
Public Class frmConfigurationEdit

    Private Sub frmConfigurationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateForm(g_strConfigurationKey)

        If Not String.IsNullOrEmpty(g_strConfigurationKey) Then
            txtKey.Enabled = False
        End If

    End Sub

    Private Sub PopulateForm(ByVal strConfigurationKey As String)

        If Not String.IsNullOrEmpty(strConfigurationKey) Then
            Dim adp As ValtatiaQuote.xConfigurationsDataAdapter
            Dim ds As New ValtatiaQuote.xConfigurationsDataSet

            adp = New ValtatiaQuote.xConfigurationsDataAdapter
            adp.Fill(ds, strConfigurationKey)

            ' Only the first returned row is read, so the fill must find the entry for this key.
            txtKey.Text = ds.Tables(0).Rows(0).Item("ConfigurationKey")
            txtValue.Text = ds.Tables(0).Rows(0).Item("ConfigurationValue")
            txtPC.Text = ds.Tables(0).Rows(0).Item("ConfigurationPC")
            txtKey.Enabled = False
        End If

    End Sub

    Private Function ValidateForm() As Boolean

        Try
            'Check for empty key
            If String.IsNullOrEmpty(txtKey.Text) Then
                MsgBox("Please enter a key.", MsgBoxStyle.Exclamation, "Missing Data")
                txtKey.Focus()
                txtKey.SelectAll()
                Return False

            Else

                'Only validate duplicates if it's a new key
                If String.IsNullOrEmpty(g_strConfigurationKey) Then

                    Dim ds As DataSet
                    ' The value filter is left empty; the loop below still compares keys exactly
                    ' before rejecting.
                    ds = clsDatabaseFunctions.ConfigurationGetDataset(txtKey.Text, "", txtPC.Text)

                    'Only allow one of each key per computer
                    For Each dr As DataRow In ds.Tables(0).Rows

                        ' For example, an existing "Theme" row for PC "A" blocks adding another
                        ' "Theme" for "A".
                        If dr("ConfigurationKey") = txtKey.Text Then
                            MsgBox("An entry for this key/PC already exists.", MsgBoxStyle.Information, "Duplicate Entry")
                            txtKey.Focus()
                            txtKey.SelectAll()
                            Return False
                        End If

                    Next

                End If

            End If

        Catch ex As Exception
            ExceptionHandler(ex)
            ' Returning False on any error stops the save handler from writing.
            Return False
        End Try

        'If iteration made it to this point then all checks have passed
        Return True

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            If ValidateForm() Then

                If String.IsNullOrEmpty(g_strConfigurationKey) Then
                    clsDatabaseFunctions.ConfigurationInsert(txtKey.Text, txtValue.Text, txtPC.Text)
                Else
                    ' The stored key, not txtKey.Text, identifies the row, since the key box is
                    ' disabled when editing.
                    clsDatabaseFunctions.ConfigurationUpdate(g_strConfigurationKey, txtValue.Text, txtPC.Text)
                End If

                ' OK is set only after a successful write; failed validation leaves the form open
                ' for correction.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

End Class
