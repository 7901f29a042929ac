' Adds or edits one stage record, chosen by the shared ApplicationVariables.g_lngStageID, where
' zero means a new stage. On load, a nonzero ID fills the description and active flag from the
' stage's stored data. On save, validation requires a description and rejects a name already used
' by another stage. Then the same ID decides between insert and update.
Imports System.Data.SqlClient
Imports ValtatiaQuote

Public Class frmStageAddEdit

    Private Sub frmStageAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateData(ApplicationVariables.g_lngStageID)
    End Sub

    Private Sub PopulateData(ByVal lngStageID As Long)

        ' With ID zero the controls keep their designer defaults, since there is nothing to load.
        If Not lngStageID = 0 Then

            Dim qdsStage As qStageDataSet
            Dim qdaStage As qStageDataAdapter

            qdsStage = New qStageDataSet
            qdaStage = New qStageDataAdapter
            qdaStage.Fill(qdsStage, lngStageID)

            ' Only the first row of the filled table is read.
            txtStageDescription.Text = CStr(qdsStage.Tables(0).Rows(0)("StageDescription"))
            chkStageActive.Checked = CBool(qdsStage.Tables(0).Rows(0)("StageIsActive"))
        End If

    End Sub

    Private Function ValidateForm() As Boolean
        Dim dsStage As DataSet
        Dim drRow As DataRow

        Try
            If String.IsNullOrEmpty(txtStageDescription.Text) Then
                MsgBox("Please enter a payment description.", MsgBoxStyle.Exclamation, "Missing Data")
                txtStageDescription.Focus()
                txtStageDescription.SelectAll()
                Return (False)
            End If

            'Check for duplicate
            dsStage = clsDatabaseFunctions.StageGetDataset(txtStageDescription.Text)
            For Each drRow In dsStage.Tables(0).Rows
                ' Skipping the row with the edited stage's own ID lets a record keep its current
                ' name; for a new stage the ID is 0, so any matching row counts as a duplicate.
                If drRow("StageID") <> ApplicationVariables.g_lngStageID Then
                    If drRow("StageDescription") = txtStageDescription.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtStageDescription.Focus()
                        txtStageDescription.SelectAll()
                        Return (False)
                    End If
                End If
            Next

        Catch ex As Exception
            ExceptionHandler(ex)
            ' Any error during the duplicate lookup blocks the save.
            Return (False)
        End Try
        Return (True)
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If ValidateForm() = True Then
                If ApplicationVariables.g_lngStageID = 0 Then
                    clsDatabaseFunctions.StageInsert(txtStageDescription.Text, chkStageActive.Checked)
                Else
                    clsDatabaseFunctions.StageUpdate(ApplicationVariables.g_lngStageID, txtStageDescription.Text, chkStageActive.Checked)
                End If
                ' Setting DialogResult closes a modal form with OK; on failed validation the form
                ' stays open for correction.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

End Class
