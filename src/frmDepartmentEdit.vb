''' <summary>
''' Edits one department record, chosen by the shared g_lngDepartmentID, where 0 means a new
''' department. On load the code and name boxes are filled from the stored row. Save runs
''' ValidateForm, which requires both fields and rejects a code or name held by another department.
''' Only then does it insert or update and set DialogResult to OK.
''' </summary>
Public Class frmDepartmentEdit

    Private Sub frmDepartmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PopulateForm(g_lngDepartmentID)
    End Sub

    Private Sub PopulateForm(ByVal lngDepartmentID As Long)
        Dim xDepartmentDataset As New ValtatiaQuote.xDepartmentDataSet
        Dim xDepartmentTableAdapter As ValtatiaQuote.xDepartmentDataAdapter

        ' With ID 0 there is no row to read, so both boxes stay empty for a new entry.
        If lngDepartmentID = 0 Then Exit Sub

        xDepartmentTableAdapter = New ValtatiaQuote.xDepartmentDataAdapter
        xDepartmentTableAdapter.Fill(xDepartmentDataset, lngDepartmentID)

        txtDepartmentCode.Text = xDepartmentDataset.Tables(0).Rows(0).Item("DepartmentCode")
        txtDepartmentName.Text = xDepartmentDataset.Tables(0).Rows(0).Item("DepartmentName")
    End Sub

    Private Function ValidateForm() As Boolean
        Dim objDataset As DataSet
        Dim rowData As DataRow

        Try
            If String.IsNullOrEmpty(txtDepartmentCode.Text) Then
                MsgBox("Please enter a department code.", MsgBoxStyle.Exclamation, "Missing Data")
                txtDepartmentCode.Focus()
                txtDepartmentCode.SelectAll()
                Return False
            End If
            If String.IsNullOrEmpty(txtDepartmentName.Text) Then
                MsgBox("Please enter a department name.", MsgBoxStyle.Exclamation, "Missing Data")
                txtDepartmentName.Focus()
                txtDepartmentName.SelectAll()
                Return False
            End If
            objDataset = clsDatabaseFunctions.DepartmentGetDataset(Me.txtDepartmentCode.Text, "")
            For Each rowData In objDataset.Tables(0).Rows
                If rowData("DepartmentID") <> g_lngDepartmentID AndAlso rowData("DepartmentCode") = txtDepartmentCode.Text Then
                    MsgBox("An entry with this code already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                    txtDepartmentCode.Focus()
                    txtDepartmentCode.SelectAll()
                    Return False
                End If
            Next
            ' Same duplicate check for the name, this time with the code left blank.
            objDataset = clsDatabaseFunctions.DepartmentGetDataset("", Me.txtDepartmentName.Text)
            For Each rowData In objDataset.Tables(0).Rows
                If rowData("DepartmentID") <> g_lngDepartmentID AndAlso rowData("DepartmentName") = txtDepartmentName.Text Then
                    MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                    txtDepartmentName.Focus()
                    txtDepartmentName.SelectAll()
                    Return False
                End If
            Next
        Catch ex As Exception
            ' A lookup error counts as failed validation, so the save does not go ahead.
            ExceptionHandler(ex)
            Return False
        End Try
        Return True
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If ValidateForm() Then
                ' ID 0 inserts a new row; any other ID updates that row, narrowed to Integer by
                ' CInt.
                If g_lngDepartmentID = 0 Then
                    clsDatabaseFunctions.DepartmentInsert(Me.txtDepartmentCode.Text, Me.txtDepartmentName.Text)
                Else
                    clsDatabaseFunctions.DepartmentUpdate(CInt(g_lngDepartmentID), Me.txtDepartmentCode.Text, Me.txtDepartmentName.Text)
                End If

                ' Reached only after validation and the database call both succeed; otherwise
                ' DialogResult is left unchanged.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

End Class
