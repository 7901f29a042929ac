Imports System.IO
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Quote / List Companies: the company list, the company form with its trading names, addresses
''' and their list editors, contacts and attachments,
''' driven through the forms' own handlers.
''' </summary>
<Collection("Database")>
Public Class CompanyTests
    ''' <summary>
    ''' Eight hex characters from a new GUID. xUnit builds a fresh instance for each test, so every
    ''' test gets its own tag. Codes and names built from it (for example "K" plus the tag) don't
    ''' collide with rows left in the shared database by other tests or earlier runs.
    ''' </summary>
    Private ReadOnly m_strTag As String = Guid.NewGuid().ToString("N").Substring(0, 8)

    ''' <summary>
    ''' The server object is accepted but not kept. The tests reach the database through
    ''' clsDatabaseFunctions, SQLHelper and the global connection string.
    ''' </summary>
    Public Sub New(ByVal objServer As clsTestServer)
    End Sub

    ''' <summary>
    ''' Looks up the type's ID by name, inserts a company whose code is "K" plus the tag, then reads
    ''' it back by that code and returns the first column of the first row. A second call in the
    ''' same test would insert the same code again, so each test calls this at most once.
    ''' </summary>
    Private Function NewCompany(ByVal strType As String) As Long
        Dim lngType As Long = CLng(clsDatabaseFunctions.CompanyTypeGetDataset(strType, True).Tables(0).Rows(0)("CompanyTypeID"))
        clsDatabaseFunctions.CompanyInsert("K" & m_strTag, "Company " & m_strTag, "", True, "", CInt(lngType), "")
        Return CLng(clsDatabaseFunctions.CompanyGetDataset("K" & m_strTag, "", "", True, True).Tables(0).Rows(0)(0))
    End Function

    ''' <summary>
    ''' Inserts an active contact with first name Ann and the tag as last name under the given
    ''' company. It then finds the contact again by company ID and code to return its ContactID, so
    ''' the code must be unique within the company.
    ''' </summary>
    Private Function NewContact(ByVal lngCompanyID As Long, ByVal strCode As String) As Long
        clsDatabaseFunctions.ContactInsert(strCode, "", "Ann", m_strTag, "", "", "", "", "", "", "", True, 1, CInt(lngCompanyID), 0, Nothing)
        Return CLng(clsDatabaseFunctions.ContactGetDataset(CStr(lngCompanyID), strCode, "", "").Tables(0).Rows(0)("ContactID"))
    End Function

    ''' <summary>
    ''' Builds the event arguments the explorer bar's ItemClick handler receives, picking the item
    ''' by its group and item captions. Single throws when a caption matches nothing or more than
    ''' one entry, so a renamed menu entry fails here rather than clicking the wrong item.
    ''' </summary>
    Private Shared Function ItemClick(ByVal uebBar As UltraExplorerBar, ByVal strGroup As String, ByVal strItem As String) As ItemEventArgs
        Dim uebGroup As UltraExplorerBarGroup = uebBar.Groups.Cast(Of UltraExplorerBarGroup)().Single(Function(g) g.Text = strGroup)
        Return New ItemEventArgs(uebGroup.Items.Cast(Of UltraExplorerBarItem)().Single(Function(i) i.Text = strItem))
    End Function

    ''' <summary>
    ''' Returns the first column of the one row whose named column equals the given text. Single
    ''' throws if there are zero or several matching rows, which also guards against the tag-based
    ''' name being reused.
    ''' </summary>
    Private Shared Function IdOf(ByVal ds As DataSet, ByVal strNameColumn As String, ByVal strName As String) As Long
        Return CLng(ds.Tables(0).Rows.Cast(Of DataRow)().Single(Function(dr) CStr(dr(strNameColumn)) = strName)(0))
    End Function

    ''' <summary>Administration / Company Information shows the one company of the Default type (the
    ''' seeded own company); its Save writes the shown fields back, the website included.</summary>
    <Fact>
    Public Sub CompanyInformationSaveKeepsTheStoredWebsite()
        ' The website is set straight in the table before the form opens, so the form loads it.
        ' The final assertion then shows that Save wrote the loaded value back unchanged rather
        ' than blanking it.
        SQLHelper.ExecuteNonQuery(g_strConnectionString, CommandType.Text, "UPDATE xCompanies SET CompanyWebsite = 'www.example.com' WHERE CompanyCode = 'OWN'")
        Using frmView As New frmCompanyInfoView
            frmView.Show()
            ' The Save must produce exactly one message, and it must read "Company Information
            ' Saved".
            Assert.Equal({"Company Information Saved"}, RunAnsweringDialogs(Sub() CallHandler(frmView, "uebMainMenu_ItemClick", ItemClick(frmView.uebMainMenu, "Company Information", "Save"))))
        End Using
        Assert.Equal("www.example.com", CStr(clsDatabaseFunctions.CompanyGetDatasetByCompanyID(CInt(g_lngCompanyID)).Tables(0).Rows(0)("CompanyWebsite")))
    End Sub

    <Fact>
    Public Sub ListFiltersByNameAndTypeAndDeleteDeactivatesTheCompany()
        ' The company is a Customer, and its name contains the tag. Searching by the tag with type
        ' Supplier must find nothing and with Customer exactly one row, proving both filters apply
        ' together.
        NewCompany("Customer")
        Using frmView As New frmCompanyView
            frmView.Show()
            frmView.txtName.Text = m_strTag
            frmView.cmbTypes.Text = "Supplier"
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal(0, frmView.dg.Rows.Count)
            frmView.cmbTypes.Text = "Customer"
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal(1, frmView.dg.Rows.Count)

            ' Delete acts on the grid's active row, so one is chosen first.
            frmView.dg.ActiveRow = frmView.dg.Rows(0)
            ' Delete must ask exactly one question. Afterwards the default search no longer lists
            ' the company, but it returns once chkIsActive is cleared, so the row was deactivated,
            ' not removed.
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmView, "UltraExplorerBar1_ItemClick", ItemClick(frmView.UltraExplorerBar1, "Company", "Delete")))
            Assert.Equal("Are you sure you want to delete user?", lstMessages.Single())
            Assert.Equal(0, frmView.dg.Rows.Count)
            frmView.chkIsActive.Checked = False
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal(1, frmView.dg.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub NewCompanyIsSavedAndGetsATradingNameWhoseCodeCannotBeReused()
        ' A zero company ID opens the form for a new company. After Save the test expects the form
        ' to have set the global to the new company's ID.
        g_lngCompanyID = 0
        Using frmCompany As New frmQuoteCompanyEdit
            frmCompany.Show()
            frmCompany.txtCode.Text = "K" & m_strTag
            frmCompany.txtName.Text = "Company " & m_strTag
            frmCompany.cmbCoType.Text = "Customer"
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmCompany, "UltraExplorerBar1_ItemClick", ItemClick(frmCompany.UltraExplorerBar1, "Company", "Save")))
            Assert.Equal("Company Saved", lstMessages.Single())
            Assert.True(g_lngCompanyID > 0)

            ' Insert opens a trading-name dialog. The callback fills that dialog and saves it, and
            ' the company form's grid must then show one trading name.
            RunAnsweringDialogs(Sub() CallHandler(frmCompany, "UltraExplorerBar1_ItemClick", ItemClick(frmCompany.UltraExplorerBar1, "Trading Names", "Insert")), ,
                Sub(frmDialog)
                    CType(frmDialog, frmTradingNameAddEdit).txtTradingNameCode.Text = "T" & m_strTag
                    CType(frmDialog, frmTradingNameAddEdit).txtTradingNameDescription.Text = "Trading " & m_strTag
                    CallHandler(frmDialog, "btnSaveExit_Click", EventArgs.Empty)
                End Sub)
            Assert.Equal(1, frmCompany.dgTradingNames.Rows.Count)
        End Using
        ' Reading the company back by its code and the Customer type checks that the stored row is
        ' the one whose ID the form put in the global.
        Dim drCompany As DataRow = clsDatabaseFunctions.CompanyGetDataset("K" & m_strTag, "", "Customer", True, True).Tables(0).Rows(0)
        Assert.Equal(g_lngCompanyID, CLng(drCompany(0)))

        ' A zero trading-name ID makes the form insert. It still belongs to the company in
        ' g_lngCompanyID, so reusing the code with a new description must be refused and leave the
        ' count at 1.
        g_lngTradingNameID = 0
        Using frmTrading As New frmTradingNameAddEdit
            frmTrading.Show()
            frmTrading.txtTradingNameCode.Text = "T" & m_strTag
            frmTrading.txtTradingNameDescription.Text = "Again"
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmTrading, "btnSaveExit_Click", EventArgs.Empty))
            Assert.Equal("An entry with this code already exists.", lstMessages.Single())
        End Using
        Assert.Equal(1, clsDatabaseFunctions.TradingNamesGetDataset(g_lngCompanyID).Tables(0).Rows.Count)
    End Sub

    ''' <summary>Saving looks the address up by company and type, so a second address of a type
    ''' replaces the first; the company form's Delete then empties its grid.</summary>
    <Fact>
    Public Sub AddressFormKeepsOneAddressPerTypeAndDeleteEmptiesTheGrid()
        ' The address form works on the company held in g_lngCompanyID, so the global is set to
        ' the new company first.
        g_lngCompanyID = NewCompany("Customer")
        ' The suburb and postcode are created first so the combo texts set below match existing
        ' entries.
        clsDatabaseFunctions.SuburbInsert("Suburb " & m_strTag)
        clsDatabaseFunctions.PostcodeInsert("Z" & m_strTag)
        ' Each pass resets the address ID to 0, so both saves start as new addresses of type
        ' Postal. Only the second line remains afterwards, which shows the save finds the existing
        ' address by company and type and overwrites it.
        For Each strLine As String In {"1 First St", "2 Second St"}
            g_lngAddressID = 0
            Using frmAddress As New frmAddressEdit
                frmAddress.Show()
                frmAddress.cmbAddressTypes.Text = "Postal"
                frmAddress.txtLine1.Text = strLine
                frmAddress.cmbSuburbs.Text = "Suburb " & m_strTag
                frmAddress.cmbPostcode.Text = "Z" & m_strTag
                frmAddress.cmbStates.Text = "Vic"
                frmAddress.cmbCountries.Text = "Australia"
                CallHandler(frmAddress, "btnSaveExit_Click", EventArgs.Empty)
                Assert.Equal(DialogResult.OK, frmAddress.DialogResult)
            End Using
        Next
        Dim dsAddresses As DataSet = clsDatabaseFunctions.AddressGetDataset(CStr(g_lngCompanyID))
        Assert.Equal("2 Second St", CStr(dsAddresses.Tables(0).Rows.Cast(Of DataRow)().Single()("AddressLine1")))

        Using frmCompany As New frmQuoteCompanyEdit
            frmCompany.Show()
            frmCompany.dgAddresses.ActiveRow = frmCompany.dgAddresses.Rows(0)
            ' Answering Yes to the confirmation must empty both the grid and the table.
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmCompany, "UltraExplorerBar1_ItemClick", ItemClick(frmCompany.UltraExplorerBar1, "Addresses", "Delete")), DialogResult.Yes)
            Assert.Equal("Are you sure you want to delete company address?", lstMessages.Single())
            Assert.Equal(0, frmCompany.dgAddresses.Rows.Count)
        End Using
        Assert.Equal(0, clsDatabaseFunctions.AddressGetDataset(CStr(g_lngCompanyID)).Tables(0).Rows.Count)

        ' An address whose type is changed to one the company already has is itself changed.
        For Each strType As String In {"Postal", "Physical"}
            g_lngAddressID = 0
            Using frmAddress As New frmAddressEdit
                frmAddress.Show()
                frmAddress.cmbAddressTypes.Text = strType
                frmAddress.txtLine1.Text = strType & " St"
                frmAddress.cmbSuburbs.Text = "Suburb " & m_strTag
                frmAddress.cmbPostcode.Text = "Z" & m_strTag
                frmAddress.cmbStates.Text = "Vic"
                frmAddress.cmbCountries.Text = "Australia"
                CallHandler(frmAddress, "btnSaveExit_Click", EventArgs.Empty)
            End Using
        Next
        g_lngAddressID = IdOf(clsDatabaseFunctions.AddressGetDataset(CStr(g_lngCompanyID)), "AddressLine1", "Physical St")
        Using frmAddress As New frmAddressEdit
            frmAddress.Show()
            frmAddress.cmbAddressTypes.Text = "Postal"
            CallHandler(frmAddress, "btnSaveExit_Click", EventArgs.Empty)
        End Using
        Dim lstLines As List(Of String) = clsDatabaseFunctions.AddressGetDataset(CStr(g_lngCompanyID)).Tables(0).Rows.Cast(Of DataRow)().Select(Function(dr) CStr(dr("AddressLine1"))).ToList()
        lstLines.Sort()
        Assert.Equal({"Physical St", "Postal St"}, lstLines)
    End Sub

    <Fact>
    Public Sub StateAndAddressTypeEditorsRefuseATakenNameAndTheStateButtonAddsANewOne()
        Dim intStates As Integer = clsDatabaseFunctions.StateGetDataset("").Tables(0).Rows.Count
        Using frmState As New frmStateEdit
            frmState.Show()
            ' The padded lowercase " vic " and "POSTAL" are both refused as taken. This shows the
            ' duplicate check ignores surrounding spaces and letter case. The counts read before
            ' and after show nothing was written.
            frmState.txtState.Text = " vic "
            Assert.Equal("An entry with this name already exists.", RunAnsweringDialogs(Sub() CallHandler(frmState, "btnSaveExit_Click", EventArgs.Empty)).Single())
        End Using
        Using frmType As New frmAddressTypeEdit
            frmType.Show()
            frmType.txtAddressType.Text = "POSTAL"
            Assert.Equal("An entry with this name already exists.", RunAnsweringDialogs(Sub() CallHandler(frmType, "btnSaveExit_Click", EventArgs.Empty)).Single())
        End Using
        Assert.Equal(intStates, clsDatabaseFunctions.StateGetDataset("").Tables(0).Rows.Count)
        Assert.Equal(1, clsDatabaseFunctions.AddressTypeGetDataset("Postal").Tables(0).Rows.Count)

        g_lngAddressID = 0
        Using frmAddress As New frmAddressEdit
            frmAddress.Show()
            ' The States button opens the state editor, and the callback adds a state named with
            ' the tag. Setting the address form's state combo to that name then finds a row, so
            ' the combo was reloaded after the dialog closed.
            RunAnsweringDialogs(Sub() CallHandler(frmAddress, "btnStates_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    CType(frmDialog, frmStateEdit).txtState.Text = "State " & m_strTag
                    CallHandler(frmDialog, "btnSaveExit_Click", EventArgs.Empty)
                End Sub)
            frmAddress.cmbStates.Text = "State " & m_strTag
            Assert.NotNull(frmAddress.cmbStates.ActiveRow)
        End Using
    End Sub

    <Fact>
    Public Sub PostcodeButtonRenamesTheChosenPostcode()
        ' The postcode is created directly and its ID is kept. The address form's postcode combo
        ' is set by value, so the Postcodes button edits that chosen postcode.
        clsDatabaseFunctions.PostcodeInsert("P" & m_strTag)
        Dim lngPostcodeID As Long = IdOf(clsDatabaseFunctions.PostcodeGetDataset("P" & m_strTag), "PostcodeNumber", "P" & m_strTag)
        g_lngAddressID = 0
        Using frmAddress As New frmAddressEdit
            frmAddress.Show()
            frmAddress.cmbPostcode.Value = lngPostcodeID
            RunAnsweringDialogs(Sub() CallHandler(frmAddress, "btnPostcodes_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    CType(frmDialog, frmPostcodeEdit).txtPostcode.Text = "Q" & m_strTag
                    CallHandler(frmDialog, "btnSaveExit_Click", EventArgs.Empty)
                End Sub)
            ' After renaming to "Q" plus the tag, the combo shows the new text, and the same ID is
            ' found under the new number. The postcode was renamed in place, not added as a new
            ' one.
            Assert.Equal("Q" & m_strTag, frmAddress.cmbPostcode.Text)
        End Using
        Assert.Equal(lngPostcodeID, IdOf(clsDatabaseFunctions.PostcodeGetDataset("Q" & m_strTag), "PostcodeNumber", "Q" & m_strTag))
    End Sub

    ''' <summary>The user link is written only for an employee; an empty code saves nothing.</summary>
    <Fact>
    Public Sub EmployeeContactIsSavedWithItsUserLinkAndAnEmptyCodeIsRefused()
        ' The company type global is set to Employee, which is the case where the user link is
        ' expected to be written.
        g_lngCompanyID = NewCompany("Employee")
        g_lngContactID = 0
        g_strCoType = "Employee"
        Using frmContact As New frmQuoteContactEdit
            frmContact.Show()
            ' Saving with an empty code must give exactly this one message and leave the company
            ' with no contacts.
            Assert.Equal("Code field is empty", RunAnsweringDialogs(Sub() CallHandler(frmContact, "btnSaveExit_Click", EventArgs.Empty)).Single())
            Assert.Equal(0, clsDatabaseFunctions.ContactGetDataset(CStr(g_lngCompanyID), "", "", "").Tables(0).Rows.Count)

            frmContact.txtCode.Text = "E" & m_strTag
            frmContact.txtFirstName.Text = "Sam"
            frmContact.txtLastName.Text = m_strTag
            frmContact.cmbSalutation.Text = "Ms"
            ' Choosing the admin user must store a link row whose UserID equals admin's ID, as
            ' checked below.
            frmContact.cmbUsername.Text = "admin"
            CallHandler(frmContact, "btnSaveExit_Click", EventArgs.Empty)
        End Using
        Dim drContact As DataRow = clsDatabaseFunctions.ContactGetDataset(CStr(g_lngCompanyID), "E" & m_strTag, "", "").Tables(0).Rows(0)
        Dim lngAdminID As Long = IdOf(clsDatabaseFunctions.UsersGetDataset("admin", "", True), "UserName", "admin")
        Dim dsLink As DataSet = clsDatabaseFunctions.QuoteUserContactGetDatasetByContactID(CLng(drContact("ContactID")))
        Assert.Equal(lngAdminID, CLng(dsLink.Tables(0).Rows(0)("UserID")))

        ' A new code for the contact being edited updates it rather than adding another contact.
        g_lngContactID = CLng(drContact("ContactID"))
        Using frmContact As New frmQuoteContactEdit
            frmContact.Show()
            frmContact.txtCode.Text = "F" & m_strTag
            CallHandler(frmContact, "btnSaveExit_Click", EventArgs.Empty)
        End Using
        Dim dsContacts As DataSet = clsDatabaseFunctions.ContactGetDataset(CStr(g_lngCompanyID), "", "", "")
        Assert.Equal("F" & m_strTag, CStr(dsContacts.Tables(0).Rows.Cast(Of DataRow)().Single()("ContactCode")))
    End Sub

    <Fact>
    Public Sub NewContactDoesNotTakeThePictureOfTheContactOpenedBefore()
        g_lngCompanyID = NewCompany("Customer")
        ' The picture global is set as if an earlier contact had been opened. The new contact is
        ' saved without touching the picture, so its column must stay DBNull.
        g_abytContactPicture = New Byte() {1, 2, 3}
        g_lngContactID = 0
        g_strCoType = "Customer"
        Using frmContact As New frmQuoteContactEdit
            frmContact.Show()
            frmContact.txtCode.Text = "N" & m_strTag
            CallHandler(frmContact, "btnSaveExit_Click", EventArgs.Empty)
        End Using
        Dim dsContact As New ExistcoQuote.xContactsDataSet
        Dim daContact As New ExistcoQuote.xContactsDataAdapter
        ' The fill uses g_lngContactID, which was 0 before the save, so this depends on the save
        ' setting the global to the new contact's ID.
        daContact.Fill(dsContact, CInt(g_lngContactID))
        Assert.IsType(Of DBNull)(dsContact.Tables(0).Rows(0)("ContactPicture"))
    End Sub

    <Fact>
    Public Sub AttachmentIsAddedEditedAndDeletedFromTheContactForm()
        clsDatabaseFunctions.AttachmentTypeInsert("Doc " & m_strTag)
        clsDatabaseFunctions.AttachmentTypeInsert("Pic " & m_strTag)
        g_lngCompanyID = NewCompany("Customer")
        g_lngContactID = NewContact(g_lngCompanyID, "A" & m_strTag)
        g_strCoType = "Customer"
        Using frmContact As New frmQuoteContactEdit
            frmContact.Show()
            ' Add opens an attachment dialog that the callback fills and saves. Update then opens
            ' the dialog on the active row, which must show the stored file name. Changing the
            ' type to Pic must leave a single row carrying the new type.
            RunAnsweringDialogs(Sub() CallHandler(frmContact, "btnAdd_Click", EventArgs.Empty), , Sub(frmDialog) SaveAttachment(frmDialog, "/tmp/one.txt", "Doc " & m_strTag))
            frmContact.dgAttachments.ActiveRow = frmContact.dgAttachments.Rows(0)
            RunAnsweringDialogs(Sub() CallHandler(frmContact, "btnUpdate_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    Assert.Equal("/tmp/one.txt", CType(frmDialog, frmAttachmentEdit).txtFileName.Text)
                    SaveAttachment(frmDialog, "/tmp/one.txt", "Pic " & m_strTag)
                End Sub)
            Dim drAttachment As DataRow = clsDatabaseFunctions.AttachmentGetDataset(CInt(g_lngContactID)).Tables(0).Rows.Cast(Of DataRow)().Single()
            Assert.Equal("Pic " & m_strTag, CStr(drAttachment("AttachmentTypeDescription")))

            frmContact.dgAttachments.ActiveRow = frmContact.dgAttachments.Rows(0)
            ' Delete must report "Record Deleted" once, then empty the grid and the table.
            Assert.Equal("Record Deleted", RunAnsweringDialogs(Sub() CallHandler(frmContact, "btnDelete_Click", EventArgs.Empty)).Single())
            Assert.Equal(0, frmContact.dgAttachments.Rows.Count)
        End Using
        Assert.Equal(0, clsDatabaseFunctions.AttachmentGetDataset(CInt(g_lngContactID)).Tables(0).Rows.Count)
    End Sub

    ''' <summary>Add must not reuse the ID an earlier Update left behind.</summary>
    <Fact>
    Public Sub AddAfterAnUpdateAddsASecondAttachment()
        clsDatabaseFunctions.AttachmentTypeInsert("Doc " & m_strTag)
        g_lngCompanyID = NewCompany("Customer")
        g_lngContactID = NewContact(g_lngCompanyID, "B" & m_strTag)
        clsDatabaseFunctions.AttachmentInsert("/tmp/first.txt", CInt(IdOf(clsDatabaseFunctions.AttachmentTypeGetDataset("Doc " & m_strTag), "AttachmentTypeDescription", "Doc " & m_strTag)), CInt(g_lngContactID))
        g_strCoType = "Customer"
        Using frmContact As New frmQuoteContactEdit
            frmContact.Show()
            frmContact.dgAttachments.ActiveRow = frmContact.dgAttachments.Rows(0)
            ' The Update dialog is opened on the existing attachment and left through Exit without
            ' saving. The following Add must still create a new row, giving two files.
            RunAnsweringDialogs(Sub() CallHandler(frmContact, "btnUpdate_Click", EventArgs.Empty), , Sub(frmDialog) CallHandler(frmDialog, "btnExit_Click", EventArgs.Empty))
            RunAnsweringDialogs(Sub() CallHandler(frmContact, "btnAdd_Click", EventArgs.Empty), , Sub(frmDialog) SaveAttachment(frmDialog, "/tmp/second.txt", "Doc " & m_strTag))
        End Using
        Dim lstFiles As List(Of String) = clsDatabaseFunctions.AttachmentGetDataset(CInt(g_lngContactID)).Tables(0).Rows.Cast(Of DataRow)().Select(Function(dr) CStr(dr("AttachmentFileName"))).ToList()
        ' Sorting makes the comparison independent of the order the rows come back in.
        Assert.Equal({"/tmp/first.txt", "/tmp/second.txt"}, lstFiles.OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub SaveToFileCopiesTheAttachmentAndPointsTheRowAtTheCopy()
        ' A temp folder per tag holds the source file and an "out" folder to copy into, so runs
        ' don't clash.
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "attach-" & m_strTag)
        Directory.CreateDirectory(Path.Combine(strFolder, "out"))
        Dim strSource As String = Path.Combine(strFolder, "spec.txt")
        File.WriteAllText(strSource, "spec " & m_strTag)
        clsDatabaseFunctions.AttachmentTypeInsert("Doc " & m_strTag)
        g_lngCompanyID = NewCompany("Customer")
        g_lngContactID = NewContact(g_lngCompanyID, "F" & m_strTag)
        clsDatabaseFunctions.AttachmentInsert(strSource, CInt(IdOf(clsDatabaseFunctions.AttachmentTypeGetDataset("Doc " & m_strTag), "AttachmentTypeDescription", "Doc " & m_strTag)), CInt(g_lngContactID))
        Dim strSavePath As String = g_strSavePath
        ' The save path is pointed at the out folder with a trailing separator. The copy is
        ' expected at out/spec.txt, and the Finally block puts the original path back even when an
        ' assertion fails.
        g_strSavePath = Path.Combine(strFolder, "out") & Path.DirectorySeparatorChar
        g_strCoType = "Customer"
        Try
            Using frmContact As New frmQuoteContactEdit
                frmContact.Show()
                frmContact.dgAttachments.ActiveRow = frmContact.dgAttachments.Rows(0)
                Assert.Equal("File Copied", RunAnsweringDialogs(Sub() CallHandler(frmContact, "btnToFile_Click", EventArgs.Empty)).Single())
            End Using
        Finally
            g_strSavePath = strSavePath
        End Try
        Dim strCopy As String = Path.Combine(strFolder, "out", "spec.txt")
        Assert.Equal("spec " & m_strTag, File.ReadAllText(strCopy))
        ' Besides writing the copy, the row's file name must now point at the copy rather than the
        ' source.
        Assert.Equal(strCopy, CStr(clsDatabaseFunctions.AttachmentGetDataset(CInt(g_lngContactID)).Tables(0).Rows(0)("AttachmentFileName")))
        Directory.Delete(strFolder, True)
    End Sub

    ''' <summary>
    ''' Fills an attachment dialog's file name and type combo, then runs its Save-and-exit handler.
    ''' The type text must match an attachment type inserted earlier in the test.
    ''' </summary>
    Private Shared Sub SaveAttachment(ByVal frmDialog As Form, ByVal strFile As String, ByVal strType As String)
        Dim frmAttachment As frmAttachmentEdit = CType(frmDialog, frmAttachmentEdit)
        frmAttachment.txtFileName.Text = strFile
        frmAttachment.cmbType.Text = strType
        CallHandler(frmAttachment, "btnSaveExit_Click", EventArgs.Empty)
    End Sub
End Class
