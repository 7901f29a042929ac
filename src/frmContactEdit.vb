''' <summary>
''' Edits one contact record whose identity comes from the shared globals g_lngCompanyID and
''' g_lngContactID. On load it binds the salutation and department lists, then, for an existing
''' contact, copies that contact's row into the fields and lists its attachments. The picture is
''' held as a byte array in g_abytContactPicture; the picture buttons change it and saving writes it
''' back. The attachment buttons either open frmAttachmentEdit or act on the grid's active row, then
''' reload the grid. Saving picks update or insert using g_lngContactID and ValidateData, then
''' closes the form.
''' </summary>
Public Class frmContactEdit

    ''' <summary>
    ''' Binds every department to the combo so that it shows DepartmentName while its Value is
    ''' DepartmentID. PopulateForm sets that Value and saving reads it.
    ''' </summary>
    Private Sub PoplulateDepartment()

        Dim dstDepartment As DataSet
        dstDepartment = clsDatabaseFunctions.DepartmentGetDataset("", "")
        cmbDepartment.DataSource = dstDepartment
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentID"
        cmbDepartment.DataBind()

    End Sub

    ''' <summary>
    ''' Works like PoplulateDepartment: it shows SalutationName and uses SalutationID as Value. It
    ''' is called again after the salutation dialog closes, so new entries appear.
    ''' </summary>
    Private Sub PoplulateSalutation()

        Dim dstSalutation As DataSet
        dstSalutation = clsDatabaseFunctions.SalutationGetDataset("")
        cmbSalutation.DataSource = dstSalutation
        cmbSalutation.DisplayMember = "SalutationName"
        cmbSalutation.ValueMember = "SalutationID"
        cmbSalutation.DataBind()

    End Sub

    Private Sub cmbSalutation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSalutation.InitializeLayout

        ' Hides the first bound column and captions the second, so the drop-down shows one column.
        ' This depends on the column order of the salutation dataset.
        cmbSalutation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Salutations"
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

    Private Sub PopulateDataGrid(ByVal intID As Integer)

        ' Zero stands for an unsaved contact that has no attachments, so the grid keeps whatever
        ' it already holds.
        If intID = 0 Then Exit Sub
        Dim dstAttachments As New ExistcoQuote.sAttachmentDataSet
        Dim daoAttachments As New ExistcoQuote.sAttachmentDataAdapter
        Try
            daoAttachments.Fill(dstAttachments, intID)
            dgAttachments.DataSource = dstAttachments.Tables(0)
        Catch exError As Exception
            ExceptionHandler(exError)
        End Try

    End Sub

    Private Sub PopulateForm(ByVal intCoID As Integer, ByVal intContactID As Integer)

        ' Zero means a new contact, so the fields keep the defaults that Load set. intCoID is not
        ' read here.
        If intContactID = 0 Then Exit Sub
        Dim dstContact As New ExistcoQuote.xContactsDataSet
        Dim daoContact As New ExistcoQuote.xContactsDataAdapter
        Try
            daoContact.Fill(dstContact, intContactID)
            ' Fields are read by column position, with column 0 and column 14 skipped. If no row
            ' is found, Rows(0) throws and ExceptionHandler reports it, leaving the fields that
            ' were not yet set as they were.
            txtCode.Text = dstContact.Tables(0).Rows(0).Item(1).ToString()
            txtPosition.Text = dstContact.Tables(0).Rows(0).Item(2).ToString()
            txtFirstName.Text = dstContact.Tables(0).Rows(0).Item(3).ToString()
            txtLastName.Text = dstContact.Tables(0).Rows(0).Item(4).ToString()
            txtInitials.Text = dstContact.Tables(0).Rows(0).Item(5).ToString()
            txtPhone1.Text = dstContact.Tables(0).Rows(0).Item(6).ToString()
            txtPhone2.Text = dstContact.Tables(0).Rows(0).Item(7).ToString()
            txtMobile.Text = dstContact.Tables(0).Rows(0).Item(8).ToString()
            txtFax.Text = dstContact.Tables(0).Rows(0).Item(9).ToString()
            txtEmail.Text = dstContact.Tables(0).Rows(0).Item(10).ToString()
            txtNote.Text = dstContact.Tables(0).Rows(0).Item(11).ToString()
            chkIsActive.Checked = dstContact.Tables(0).Rows(0).Item(12)
            cmbSalutation.Value = dstContact.Tables(0).Rows(0).Item(13)
            cmbDepartment.Value = dstContact.Tables(0).Rows(0).Item(15)

            ' With no stored picture, the buffer is set to Nothing so that a later save passes no
            ' picture, and a placeholder image is shown.
            If TypeOf dstContact.Tables(0).Rows(0).Item(16) Is System.DBNull Then
                g_abytContactPicture = Nothing
                pbPicture.Image = My.Resources.NoImageAvailable
            Else
                g_abytContactPicture = dstContact.Tables(0).Rows(0).Item(16)
                pbPicture.Image = clsGeneralMethods.GetImageFromByteArray(g_abytContactPicture)
            End If

            PopulateDataGrid(intContactID)
        Catch exError As Exception
            ExceptionHandler(exError)
        End Try

    End Sub

    Private Sub frmContactEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        chkIsActive.Checked = True
        PoplulateSalutation()
        PoplulateDepartment()
        ' The lists are bound before PopulateForm so that setting cmbSalutation.Value and
        ' cmbDepartment.Value can match a bound row. chkIsActive defaults to True for new
        ' contacts, and PopulateForm overwrites it for existing ones.
        PopulateForm(g_lngCompanyID, g_lngContactID)
        ' Stores the contact ID as the owner of attachments in a shared global before any
        ' attachment dialog is opened.
        g_lngAttachmentForiegnID = g_lngContactID
        PopulateDataGrid(g_lngContactID)

    End Sub

    ''' <summary>
    ''' Looks up contacts by company and code and returns column 0 of the match only when exactly
    ''' one row comes back. No match or, say, two matches both return 0, which makes the save insert
    ''' a new contact.
    ''' </summary>
    Private Function ValidateData(ByVal intCoID As Integer, ByVal strCode As String) As Integer

        Dim intReturn As Integer = 0
        Dim dstData As DataSet
        dstData = clsDatabaseFunctions.ContactGetDataset(intCoID, strCode, "", "")
        If dstData.Tables(0).Rows.Count = 1 Then
            intReturn = dstData.Tables(0).Rows(0).Item(0)
        Else
            intReturn = 0
        End If
        Return intReturn

    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' Only an empty code is refused; a code of spaces passes.
        If String.IsNullOrEmpty(txtCode.Text) Then
            MsgBox("Code field is empty", , "Data Error")
            Exit Sub
        End If
        ' An existing contact is updated by g_lngContactID. Only a new contact is matched on the
        ' code within g_lngCompanyID.
        Dim intContactID As Integer = g_lngContactID
        If intContactID = 0 Then intContactID = ValidateData(g_lngCompanyID, txtCode.Text)
        ' A positive ID updates that row and 0 inserts a new one. Both calls pass the picture
        ' buffer as it stands, which may be Nothing.
        If intContactID > 0 Then
            clsDatabaseFunctions.ContactUpdate(intContactID, txtCode.Text, txtPosition.Text, txtFirstName.Text, txtLastName.Text, txtInitials.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, chkIsActive.Checked, cmbSalutation.Value, g_lngCompanyID, cmbDepartment.Value, g_abytContactPicture)
        Else
            clsDatabaseFunctions.ContactInsert(txtCode.Text, txtPosition.Text, txtFirstName.Text, txtLastName.Text, txtInitials.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, chkIsActive.Checked, cmbSalutation.Value, g_lngCompanyID, cmbDepartment.Value, g_abytContactPicture)
        End If
        ' The form closes after either call; errors from the update or insert are not caught in
        ' this method.
        Me.Close()

    End Sub

    Private Sub btnSalutation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalutation.Click

        Dim frmSalutation As New frmSalutationEdit
        frmSalutation.ShowDialog()
        PoplulateSalutation()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim frmAttachEdit As New frmAttachmentEdit
        frmAttachEdit.ShowDialog()
        PopulateDataGrid(g_lngContactID)

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Dim lngDetailID As Integer = 0
        Try
            ' When no row is active, ActiveRow is Nothing and the access throws, so 0 then stands
            ' for "no attachment selected".
            lngDetailID = dgAttachments.ActiveRow.Cells(0).Value
        Catch ex As Exception
            lngDetailID = 0

        End Try
        ' The chosen attachment ID reaches the dialog only through this shared global.
        g_lngAttachmentID = lngDetailID
        Dim frmAttachEdit As New frmAttachmentEdit
        frmAttachEdit.ShowDialog()
        PopulateDataGrid(g_lngContactID)

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim dstDelete As New ExistcoQuote.xAttachmentDataSet
        Dim daoDelete As New ExistcoQuote.xAttachmentDataAdapter
        Try
            ' Leaving here returns before the grid reload at the end.
            If dgAttachments.ActiveRow Is Nothing Then Exit Sub
            Dim lngAttachmentID As Integer = dgAttachments.ActiveRow.Cells(0).Value
            ' Loads the single attachment row by ID, marks it deleted, and Update sends the
            ' delete. If the ID matches no row, xAttachment(0) throws and the handler reports it.
            daoDelete.Fill(dstDelete, lngAttachmentID)
            dstDelete.xAttachment(0).Delete()
            daoDelete.Update(dstDelete)
            MsgBox("Record Deleted")
        Catch exError As Exception
            ExceptionHandler(exError)
        End Try
        ' The grid is reloaded after both success and a handled failure.
        PopulateDataGrid(g_lngContactID)

    End Sub

    Private Sub btnToFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToFile.Click

        If dgAttachments.ActiveRow Is Nothing Then Exit Sub
        ' Cell 1 of the grid holds the attachment's file path.
        Dim strFrom As String = dgAttachments.ActiveRow.Cells(1).Value
        Dim strTo As String
        ' The save path is joined by plain concatenation, so it needs a trailing separator. For
        ' example, "D:\Docs\" and "...\Report.pdf" give "D:\Docs\Report.pdf".
        strTo = g_strSavePath & System.IO.Path.GetFileName(strFrom)
        Try
            ' File.Copy does not overwrite, so an existing target throws. In that case the stored
            ' file name is not changed.
            System.IO.File.Copy(strFrom, strTo)
            ' After copying, the attachment record points at the new copy.
            clsDatabaseFunctions.AttachmentUpdateFileName(dgAttachments.ActiveRow.Cells(0).Value, strTo)
            MsgBox("File Copied")
            PopulateDataGrid(g_lngContactID)
        Catch exError As Exception
            ExceptionHandler(exError)
        End Try

    End Sub

    Private Sub btnAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPicture.Click

        Dim abytPicture() As Byte
        Dim dlgFindPicture As New OpenFileDialog
        Dim strFullPath As String : strFullPath = ""
        Try
            dlgFindPicture.Title = "Add Picture"
            dlgFindPicture.InitialDirectory = "c:\"
            dlgFindPicture.Filter = "Picture files|*.png;*.jpg;*.jpeg;*.gif;*.bmp;*.tiff|All files (*.*)|*.*"
            dlgFindPicture.FilterIndex = 1
            dlgFindPicture.RestoreDirectory = True

            If dlgFindPicture.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strFullPath = dlgFindPicture.FileName
                abytPicture = clsGeneralMethods.ReadImageToByteArray(strFullPath)

                Try
                    ' The bytes are decoded to prove they form an image. Only on success are both
                    ' the shown picture and the buffer replaced; a bad file leaves the previous
                    ' picture in place.
                    Dim ms As New System.IO.MemoryStream(abytPicture)
                    Dim returnImage As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                    pbPicture.Image = returnImage
                    g_abytContactPicture = abytPicture
                Catch exError As Exception
                    MsgBox("Selected file cannot be read or is not a valid picture file.", MsgBoxStyle.Critical, "Error")
                End Try

            End If
        Catch exError As Exception
            ExceptionHandler(exError)
        End Try

    End Sub

    Private Sub btnRemovePicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePicture.Click

        Try
            ' This clears only the buffer and the display. The stored picture is removed only when
            ' the contact is saved, because saving passes Nothing.
            g_abytContactPicture = Nothing
            pbPicture.Image = My.Resources.NoImageAvailable
        Catch exError As Exception
            ExceptionHandler(exError)
        End Try

    End Sub

End Class
