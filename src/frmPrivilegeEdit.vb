''' <summary>
''' Edits one privilege record, or creates a new one when the shared global g_lngPrivilegeID is
''' zero. On load, PopulateData reads the selected row's level and description into the two text
''' boxes. When Save is clicked, ValidateForm runs first; only if it passes is the record inserted
''' or updated, chosen by that same global. Validation and save failures go to
''' mdlLogging.ExceptionHandler instead of reaching the caller.
''' </summary>
Public Class frmPrivilegeEdit

    Private Sub frmPrivilegeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.PopulateData(g_lngPrivilegeID)

    End Sub

    Private Sub PopulateData(ByVal lngPrivilegeID As Long)

        Dim xPrivileges As ValtatiaQuote.xPrivilegesDataSet
        Dim xPrivilegesAdapter As ValtatiaQuote.xPrivilegesDataAdapter

        ' Zero marks a new record, so the fields stay blank; otherwise the fill is assumed to
        ' return at least one row, since Rows(0) is read directly.
        If lngPrivilegeID = 0 Then Exit Sub

        xPrivileges = New ValtatiaQuote.xPrivilegesDataSet
        xPrivilegesAdapter = New ValtatiaQuote.xPrivilegesDataAdapter
        xPrivilegesAdapter.Fill(xPrivileges, lngPrivilegeID)
        Me.txtPrivilegeLevel.Text = xPrivileges.Tables(0).Rows(0).Item("PrivilegeLevel")
        Me.txtPrivilegeDescription.Text = xPrivileges.Tables(0).Rows(0).Item("PrivilegeDescription")

    End Sub

    Private Function ValidateForm() As Boolean

        Dim xPrivilegesDataSet As DataSet
        Dim drThisDatarow As DataRow
        Dim str As String           ' used for validating the privilege level as a number
        Dim length As Integer       ' used for validating the privilege level as a number

        Try

            If String.IsNullOrEmpty(Me.txtPrivilegeLevel.Text) Then
                MsgBox("Please enter a privilege level.", MsgBoxStyle.Exclamation, "Missing Data")
                Me.txtPrivilegeLevel.Focus()
                Me.txtPrivilegeLevel.SelectAll()
                Return False
            Else
                str = Me.txtPrivilegeLevel.Text
                ' Accepting only text that parses as Int32 lets the CInt calls on save succeed;
                ' "12" passes, while "1.5" or "abc" are rejected here.
                If Not Int32.TryParse(str, length) Then
                    MsgBox("Please enter a valid privilege level.", MsgBoxStyle.Exclamation, "Missing Data")
                    Me.txtPrivilegeLevel.Focus()
                    Me.txtPrivilegeLevel.SelectAll()
                    Return False
                End If
            End If

            'check if the privilege description already exists
            xPrivilegesDataSet = clsDatabaseFunctions.PrivilegeGetDataset
            For Each drThisDatarow In xPrivilegesDataSet.Tables(0).Rows
                ' Skipping the record being edited lets an update keep its own description without
                ' being flagged as a duplicate.
                If drThisDatarow("PrivilegeID") <> g_lngPrivilegeID Then
                    If drThisDatarow("PrivilegeDescription") = Me.txtPrivilegeDescription.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        Me.txtPrivilegeDescription.Focus()
                        Me.txtPrivilegeDescription.SelectAll()
                        Return False
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any error during the lookup counts as a failed validation, so nothing is saved.
            mdlLogging.ExceptionHandler(ex)
            Return False
        End Try

        Return True

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try

            If Me.ValidateForm = True Then
                If g_lngPrivilegeID = 0 Then
                    'insert
                    clsDatabaseFunctions.PrivilegeInsert(CInt(Me.txtPrivilegeLevel.Text), Me.txtPrivilegeDescription.Text)
                Else
                    'update
                    clsDatabaseFunctions.PrivilegeUpdate(CInt(g_lngPrivilegeID), CInt(Me.txtPrivilegeLevel.Text), Me.txtPrivilegeDescription.Text)
                End If
                ' This is set only after a successful save; a form shown with ShowDialog closes
                ' and reports OK, while failed validation leaves it open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            mdlLogging.ExceptionHandler(ex)
        End Try

    End Sub

End Class
