' Edits one contact: fills the salutation, department and (for employees) user lookup combos,
' loads the contact chosen by the shared g_lngContactID, and handles its picture and attachments.
' State passes through globals rather than parameters. g_abytContactPicture holds the picture
' bytes that save writes. g_lngContactID decides update versus insert and is set after an insert
' so the user link can be written. g_lngAttachmentID tells the attachment dialog which record to
' edit. Load binds the lookup combos before PopulateForm assigns their values, and every
' attachment action ends by reloading the grid for the current contact.
Imports System.IO
Imports ValtatiaQuote

Public Class frmQuoteContactEdit

    ''' <summary>
    ''' Binds all departments (empty filters). DisplayMember shows the name while Value yields
    ''' DepartmentID, and that ID is what save passes to ContactUpdate and ContactInsert.
    ''' </summary>
    Private Sub PoplulateDepartment()

        Dim dsData As DataSet
        dsData = clsDatabaseFunctions.DepartmentGetDataset("", "")

        cmbDepartment.DataSource = dsData
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentID"

        cmbDepartment.DataBind()
    End Sub

    Private Sub PoplulateSalutation()

        Dim dsData As DataSet
        dsData = clsDatabaseFunctions.SalutationGetDataset("")

        cmbSalutation.DataSource = dsData
        cmbSalutation.DisplayMember = "SalutationName"
        cmbSalutation.ValueMember = "SalutationID"

        cmbSalutation.DataBind()
    End Sub

    ''' <summary>
    ''' Works by column position. The first column is hidden and the second is shown under the
    ''' caption "Salutations", so the dataset's column order must keep the name second.
    ''' </summary>
    Private Sub cmbSalutation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSalutation.InitializeLayout
        cmbSalutation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Salutations"
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' Only called for employee companies. Value yields UserID, which doUserName stores in the
    ''' user-contact link.
    ''' </summary>
    Private Sub PopulateUsername()

        Dim dsData As DataSet
        dsData = clsDatabaseFunctions.UsersGetDataset("", "", True)

        cmbUsername.DataSource = dsData
        cmbUsername.DisplayMember = "UserName"
        cmbUsername.ValueMember = "UserID"

        cmbUsername.DataBind()
    End Sub

    ''' <summary>
    ''' Expects at least six columns in the users dataset. Only the second column, the name, stays
    ''' visible.
    ''' </summary>
    Private Sub cmbUsername_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUsername.InitializeLayout
        cmbUsername.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbUsername.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Username"
        cmbUsername.DisplayLayout.Bands(0).Columns(2).Hidden = True
        cmbUsername.DisplayLayout.Bands(0).Columns(3).Hidden = True
        cmbUsername.DisplayLayout.Bands(0).Columns(4).Hidden = True
        cmbUsername.DisplayLayout.Bands(0).Columns(5).Hidden = True
    End Sub

    ''' <summary>
    ''' A zero ID returns at once, so an unsaved contact shows no attachments. Load errors are
    ''' reported in a message box instead of propagating.
    ''' </summary>
    Private Sub PopulateDataGrid(ByVal intID As Integer)

        If intID = 0 Then Return

        Dim adTemp As sAttachmentDataAdapter
        Dim dsTemp As New sAttachmentDataSet
        adTemp = New sAttachmentDataAdapter

        Try
            adTemp.Fill(dsTemp, intID)
            uspAttachments.Populate(dsTemp)
        Catch ex As Exception
            MessageBox.Show("Error Populating grid" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the first row's columns into controls by position, so the dataset's column order must
    ''' match these indexes. Any failure, such as no row for the ID, goes to ExceptionHandler and
    ''' leaves later fields unset.
    ''' </summary>
    Private Sub PopulateForm(ByVal intCoID As Integer, ByVal intContactID As Integer)
        If intContactID = 0 Then Exit Sub
        Dim adTemp As xContactsDataAdapter
        Dim dsTemp As New xContactsDataSet
        adTemp = New xContactsDataAdapter
        Try

            adTemp.Fill(dsTemp, intContactID)
            txtCode.Text = dsTemp.Tables(0).Rows(0).Item(1).ToString()
            txtPosition.Text = dsTemp.Tables(0).Rows(0).Item(2).ToString()
            txtFirstName.Text = dsTemp.Tables(0).Rows(0).Item(3).ToString()
            txtLastName.Text = dsTemp.Tables(0).Rows(0).Item(4).ToString()
            txtInitials.Text = dsTemp.Tables(0).Rows(0).Item(5).ToString()
            txtPhone1.Text = dsTemp.Tables(0).Rows(0).Item(6).ToString()
            txtPhone2.Text = dsTemp.Tables(0).Rows(0).Item(7).ToString()
            txtMobile.Text = dsTemp.Tables(0).Rows(0).Item(8).ToString()
            txtFax.Text = dsTemp.Tables(0).Rows(0).Item(9).ToString()
            txtEmail.Text = dsTemp.Tables(0).Rows(0).Item(10).ToString()
            txtNote.Text = dsTemp.Tables(0).Rows(0).Item(11).ToString()
            ' Assigned without conversion, so a DBNull here fails and jumps to the catch.
            chkIsActive.Checked = dsTemp.Tables(0).Rows(0).Item(12)
            cmbSalutation.Value = dsTemp.Tables(0).Rows(0).Item(13)
            cmbDepartment.Value = dsTemp.Tables(0).Rows(0).Item(15)

            ' A null picture clears the shared bytes and shows the placeholder. Otherwise the
            ' stored bytes are kept, so saving without touching the picture writes the same bytes
            ' back.
            If TypeOf (dsTemp.Tables(0).Rows(0).Item(16)) Is DBNull Then
                g_abytContactPicture = Nothing
                pbPicture.Image = My.Resources.NoImageAvailable
            Else
                g_abytContactPicture = dsTemp.Tables(0).Rows(0).Item(16)
                pbPicture.Image = clsGeneralMethods.GetImageFromByteArray(g_abytContactPicture)
            End If

            Dim dsQuoteUsersContacts As DataSet
            dsQuoteUsersContacts = clsDatabaseFunctions.QuoteUserContactGetDatasetByContactID(intContactID)

            ' Only the first link row is used to preselect the user.
            If dsQuoteUsersContacts.Tables(0).Rows.Count > 0 Then
                cmbUsername.Value = dsQuoteUsersContacts.Tables(0).Rows(0).Item("UserID")
            End If

            Me.PopulateDataGrid(intContactID)

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    Private Sub frmQuoteContactEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        chkIsActive.Checked = True
        Me.PoplulateSalutation()
        Me.PoplulateDepartment()

        ' Non-employee companies never bind or show the user combo, so no user can be chosen for
        ' the link.
        If g_strCoType = "Employee" Then
            lblUsername.Visible = True
            cmbUsername.Visible = True
            PopulateUsername()
        Else
            lblUsername.Visible = False
            cmbUsername.Visible = False
        End If

        ' A new contact starts without a picture; PopulateForm sets it for an existing one.
        g_abytContactPicture = Nothing
        Me.PopulateForm(g_lngCompanyID, g_lngContactID)

        ' Points the shared attachment owner ID at this contact; it is 0 for a new contact.
        g_lngAttachmentForiegnID = g_lngContactID

        Me.PopulateDataGrid(g_lngContactID)

    End Sub

    ''' <summary>
    ''' Looks up the company's contacts by code with blank name filters. It returns the first column
    ''' of the row only when exactly one matches. No match or several matches give 0, which makes
    ''' save insert. For example, code "ABC" found twice returns 0.
    ''' </summary>
    Private Function ValidateData(ByVal intCoID As Integer, ByVal strCode As String) As Integer
        Dim intScopeID As Integer = 0

        Dim dsTemp As DataSet
        dsTemp = clsDatabaseFunctions.ContactGetDataset(intCoID, strCode, "", "")

        If dsTemp.Tables(0).Rows.Count = 1 Then
            intScopeID = dsTemp.Tables(0).Rows(0).Item(0)
        Else
            intScopeID = 0
        End If

        Return intScopeID
    End Function

    ''' <summary>
    ''' Applies the same single-match rule to the contact's user links: no link or several links
    ''' give 0, and doUserName then inserts.
    ''' </summary>
    Private Function ValidateData2(ByVal intContactID As Long) As Integer
        Dim intScopeID As Integer = 0

        Dim dsTemp As DataSet
        dsTemp = clsDatabaseFunctions.QuoteUserContactGetDatasetByContactID(intContactID)

        If dsTemp.Tables(0).Rows.Count = 1 Then
            intScopeID = dsTemp.Tables(0).Rows(0).Item(0)
        Else
            intScopeID = 0
        End If

        Return intScopeID
    End Function

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveExit.Click

        ' Code is the only required field; everything else is saved as typed.
        If String.IsNullOrEmpty(txtCode.Text) Then
            MsgBox("Code field is empty", , "Data Error")
            Exit Sub
        End If

        Dim intTempID As Integer
        ' A loaded contact updates by its own ID. A new one is matched by code first, so saving a
        ' code that already exists once in the company updates that contact instead of adding a
        ' duplicate.
        If g_lngContactID > 0 Then
            intTempID = CInt(g_lngContactID)
        Else
            intTempID = ValidateData(g_lngCompanyID, txtCode.Text)
        End If
        If intTempID > 0 Then
            'We are updating
            clsDatabaseFunctions.ContactUpdate(intTempID, txtCode.Text, txtPosition.Text, txtFirstName.Text, txtLastName.Text, txtInitials.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, chkIsActive.Checked, cmbSalutation.Value, g_lngCompanyID, cmbDepartment.Value, g_abytContactPicture)

            ' The user link is written only when a user is selected.
            If cmbUsername.Value <> Nothing Then
                doUserName()
            End If

        Else
            'We are inserting
            Dim blnResult As Boolean

            ' Takes the same arguments as ContactUpdate, minus the ID.
            blnResult = clsDatabaseFunctions.ContactInsert(txtCode.Text, txtPosition.Text, txtFirstName.Text, txtLastName.Text, txtInitials.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, chkIsActive.Checked, cmbSalutation.Value, g_lngCompanyID, cmbDepartment.Value, g_abytContactPicture)

            If (blnResult = True) Then
                Dim lngNewContactID As Long
                Dim dsNew As DataSet
                ' The insert does not return the new ID, so it is found again by company, code,
                ' first and last name, taking the first row. It is stored in g_lngContactID before
                ' doUserName, which reads that global.
                dsNew = clsDatabaseFunctions.ContactGetDataset(g_lngCompanyID, txtCode.Text, txtFirstName.Text, txtLastName.Text)
                lngNewContactID = dsNew.Tables(0).Rows(0).Item("ContactID")
                g_lngContactID = lngNewContactID
                If cmbUsername.Value <> Nothing Then
                    doUserName()
                End If
            Else
                ' The form stays open after a failed insert so the entries are not lost.
                MsgBox("Contact could not be saved", , "Data Error")
                Exit Sub
            End If

        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the link between g_lngContactID and the selected user. It must run after the contact
    ''' ID is final, which both save paths ensure.
    ''' </summary>
    Private Sub doUserName()
        Dim intTempID As Integer
        intTempID = ValidateData2(g_lngContactID)
        If intTempID > 0 Then
            'We are updating
            clsDatabaseFunctions.QuoteUserContactUpdate(g_lngContactID, cmbUsername.Value)
        Else
            'We are inserting
            clsDatabaseFunctions.QuoteUserContactInsert(g_lngContactID, cmbUsername.Value)
        End If
    End Sub

    Private Sub btnSalutation_Click(sender As System.Object, e As System.EventArgs) Handles btnSalutation.Click
        Dim frmTemp As New frmSalutationEdit
        frmTemp.ShowDialog()

        ' Rebinds the list so salutations added in the dialog can be chosen immediately.
        Me.PoplulateSalutation()
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        ' 0 makes the dialog add; an ID left by an earlier Update would overwrite that attachment.
        g_lngAttachmentID = 0
        Dim frmTemp As New frmAttachmentEdit
        frmTemp.ShowDialog()

        ' Reloads for the current contact so a newly added attachment appears.
        Me.PopulateDataGrid(g_lngContactID)
    End Sub

    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        Dim lngIDtoEdit As Integer = 0

        ' With no active row, the exception leaves the ID at 0, and the dialog then opens in add
        ' mode.
        Try
            lngIDtoEdit = dgAttachments.ActiveRow.Cells(0).Value
        Catch ex As Exception
            lngIDtoEdit = 0
        End Try
        g_lngAttachmentID = lngIDtoEdit

        Dim frmTemp As New frmAttachmentEdit
        frmTemp.ShowDialog()

        Me.PopulateDataGrid(g_lngContactID)

    End Sub

    ''' <summary>
    ''' Loads the single attachment row by its ID, marks it deleted, and lets the adapter's Update
    ''' send the delete. If no row comes back, Rows(0) throws into the handler. The grid is reloaded
    ''' whether or not the delete worked.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim adTemp As xAttachmentDataAdapter
        Dim dsTemp As New xAttachmentDataSet
        Dim intTempID As Integer
        adTemp = New xAttachmentDataAdapter

        If dgAttachments.ActiveRow Is Nothing Then Exit Sub
        intTempID = dgAttachments.ActiveRow.Cells(0).Value
        Try

            adTemp.Fill(dsTemp, intTempID)


            Dim row1 = dsTemp.xAttachment.Rows(0)
            row1.Delete()
            adTemp.Update(dsTemp)

            MsgBox("Record Deleted")

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Me.PopulateDataGrid(g_lngContactID)
    End Sub

    Private Sub btnToFile_Click(sender As System.Object, e As System.EventArgs) Handles btnToFile.Click
        Dim strSourceFile As String
        Dim strDestFile As String

        If dgAttachments.ActiveRow Is Nothing Then Exit Sub
        ' The second grid column holds the attachment's current file path.
        strSourceFile = dgAttachments.ActiveRow.Cells(1).Value
        ' The folder is joined by plain concatenation, so g_strSavePath needs a trailing
        ' separator, e.g. "D:\Docs\" & "plan.pdf".
        strDestFile = g_strSavePath & System.IO.Path.GetFileName(strSourceFile)

        Try
            ' File.Copy without the overwrite flag throws if the target exists. In that case the
            ' record keeps its old path, because the update below is skipped.
            System.IO.File.Copy(strSourceFile, strDestFile)

            ' Points the attachment record at the copied file.
            clsDatabaseFunctions.AttachmentUpdateFileName(dgAttachments.ActiveRow.Cells(0).Value, strDestFile)

            MsgBox("File Copied")
            Me.PopulateDataGrid(g_lngContactID)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub btnAddPicture_Click(sender As System.Object, e As System.EventArgs) Handles btnAddPicture.Click
        Dim openFileDialog1 As New OpenFileDialog()
        Dim strSelectedFile As String = ""
        Dim bytGetPix As Byte()

        Try
            openFileDialog1.Title = "Add Picture"
            openFileDialog1.InitialDirectory = "c:\"
            openFileDialog1.Filter = "Picture files|*.png;*.jpg;*.jpeg;*.gif;*.bmp;*.tiff|All files (*.*)|*.*"
            openFileDialog1.FilterIndex = 1
            openFileDialog1.RestoreDirectory = True
            If openFileDialog1.ShowDialog = DialogResult.OK Then
                strSelectedFile = openFileDialog1.FileName

                ' Reads the raw bytes that will be saved with the contact.
                bytGetPix = clsGeneralMethods.ReadImageToByteArray(strSelectedFile)

                Try
                    ' Decoding the bytes checks that they form a picture. Only on success are the
                    ' preview and g_abytContactPicture replaced, so an invalid file leaves the
                    ' previous picture in place.
                    Dim Ms As New MemoryStream(bytGetPix)
                    Dim Image64 As System.Drawing.Image = System.Drawing.Image.FromStream(Ms)
                    pbPicture.Image = Image64
                    g_abytContactPicture = bytGetPix
                Catch ex As Exception
                    MsgBox("Selected file cannot be read or is not a valid picture file.", MsgBoxStyle.Critical, "Error")
                End Try
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clearing the bytes makes the next save store no picture, matching the placeholder shown.
    ''' </summary>
    Private Sub btnRemovePicture_Click(sender As System.Object, e As System.EventArgs) Handles btnRemovePicture.Click
        Try
            g_abytContactPicture = Nothing
            pbPicture.Image = My.Resources.NoImageAvailable
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
End Class
