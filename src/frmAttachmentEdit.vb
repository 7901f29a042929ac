''' <summary>
''' Dialog for adding or editing a single attachment of the current contact. On load it binds the
''' attachment type list first, then fills the fields from the record whose ID is in
''' g_lngAttachmentID; the order matters because the combo can only select a type once its list is
''' bound. On save it validates the input, then inserts a new record when that global is zero or
''' updates the existing one, always linking it to g_lngContactID. It sets DialogResult to OK only
''' after a successful save.
''' </summary>
Public Class frmAttachmentEdit
    Private Sub frmAttachmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateAttachmentType()
        PopulateForm(g_lngAttachmentID)
    End Sub
    Private Sub PopulateAttachmentType()
        Dim adoData As New DataSet

        adoData = clsDatabaseFunctions.AttachmentTypeGetDataset("")
        cmbType.DataSource = adoData
        ' The hidden value is the type ID, which save passes to the database; the description is
        ' only what the user sees.
        cmbType.ValueMember = "AttachmentTypeID"
        cmbType.DisplayMember = "AttachmentTypeDescription"
        cmbType.DataBind()
    End Sub
    Private Sub PopulateForm(ByVal lngAttachmentID As Long)
        ' make sure we have a valid attachment id
        If lngAttachmentID = 0 Then Exit Sub

        Dim adotemp As New DataSet
        ' get the details for this attachment
        adotemp = clsDatabaseFunctions.AttachmentGetDataset(g_lngContactID)
        Dim drAttachment() As DataRow = adotemp.Tables(0).Select("AttachmentID = " & lngAttachmentID)

        ' make sure we have data
        If drAttachment.Length > 0 Then

            ' populate the fields
            txtFileName.Text = drAttachment(0).Item("AttachmentFileName")
            cmbType.Value = drAttachment(0).Item("AttachmentTypeID")
        End If
        Exit Sub
    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fileDialog As OpenFileDialog = New OpenFileDialog()
        fileDialog.Title = "Add Attachment"
        fileDialog.InitialDirectory = "c:\" ' your main directory
        fileDialog.Filter = "All files (*.*)|*.*"
        fileDialog.FilterIndex = 1
        fileDialog.RestoreDirectory = True
        ' Cancelling the dialog keeps any filename already entered.
        If fileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtFileName.Text = fileDialog.FileName
        End If
    End Sub
    Private Function ValidateForm() As Boolean
        Try
            ' check the filename has been entered
            If String.IsNullOrEmpty(txtFileName.Text) Then
                MsgBox("Please enter a filename.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Missing Data")
                txtFileName.Focus()
                txtFileName.SelectAll()
                Return False
            End If

            ' check the attachment type is selected
            If (cmbType.ActiveRow Is Nothing) Then
                MsgBox("Please enter a valid attachment type.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data Error")
                cmbType.Focus()
                Return False
            End If

        Catch ex As Exception
            ' Any error counts as invalid input, so nothing is saved.
            Call ExceptionHandler(ex)
            Return False
        End Try
        Return True
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' validate the users input
            If ValidateForm() Then
                ' see if we are adding or editing
                If g_lngAttachmentID = 0 Then
                    ' adding
                    g_lngAttachmentForiegnID = g_lngContactID
                    clsDatabaseFunctions.AttachmentInsert(txtFileName.Text, cmbType.Value, g_lngAttachmentForiegnID)
                Else
                    ' editing
                    g_lngAttachmentForiegnID = g_lngContactID
                    clsDatabaseFunctions.AttachmentUpdate(g_lngAttachmentID, txtFileName.Text, cmbType.Value, g_lngAttachmentForiegnID)
                End If
                ' This closes the modal dialog and tells the caller the save succeeded; after a
                ' failed validation or an exception the form stays open.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Call ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes the dialog without saving anything.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
