Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Quote / List Quotes: the start page frmQuoteView and the quote editor frmQuoteAddEdit, driven through the forms' own handlers as a user
''' would through the explorer bars and buttons.
''' </summary>
<Collection("Database")>
Public Class QuoteTests
    ''' <summary>
    ''' xUnit builds a new instance per test, so each test has its own tag and its own customer,
    ''' contact, item and outbox.
    ''' </summary>
    Private ReadOnly m_strTag As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly m_lngCustomerID As Long
    Private ReadOnly m_lngContactID As Long
    Private ReadOnly m_lngItemID As Long
    ''' <summary>
    ''' A folder under the temp path with a fresh GUID keeps each test's drafts apart.
    ''' </summary>
    Private ReadOnly m_strOutbox As String = Path.Combine(Path.GetTempPath(), "quote-outbox-" & Guid.NewGuid().ToString("N"))

    Public Sub New(ByVal objServer As clsTestServer)
        ' As frmLogin leaves it for the seeded admin, whose employee contact is Admin User of
        ' trading name MC.
        g_lngLoggedInUserID = 1
        g_strLoggedInUser = "admin"
        ' The first row the lookup returns for "Customer" gives the type of the new customer
        ' company.
        Dim intCustomerType As Integer = CInt(clsDatabaseFunctions.CompanyTypeGetDataset("Customer", True).Tables(0).Rows(0)("CompanyTypeID"))
        clsDatabaseFunctions.CompanyInsert("Q" & m_strTag, "Customer " & m_strTag, "", True, "", intCustomerType, "")
        m_lngCustomerID = CLng(clsDatabaseFunctions.CompanyGetDataset("Q" & m_strTag, "", "", True, True).Tables(0).Rows(0)(0))
        ' The contact belongs to the new customer. Its last name, first phone and e-mail are what
        ' the quote form and the e-mail tests later read.
        clsDatabaseFunctions.ContactInsert("C" & m_strTag, "Buyer", "Jane", "Last" & m_strTag, "", "02 1111", "", "", "02 2222", m_strTag & "@example.com", "", True, 1, CInt(m_lngCustomerID), 0, Nothing)
        m_lngContactID = CLng(clsDatabaseFunctions.ContactGetDatasetByCompanyID(m_lngCustomerID).Tables(0).Rows(0)("ContactID"))
        clsDatabaseFunctions.ItemTypeInsert("Type " & m_strTag)
        Dim lngTypeID As Long = CLng(clsDatabaseFunctions.ItemTypeGetDataset().Tables(0).Select("ItemTypeName = 'Type " & m_strTag & "'")(0)("ItemTypeID"))
        ' The item is priced at 25.50, and every total asserted below is a multiple of it.
        clsDatabaseFunctions.ItemInsert("I" & m_strTag, lngTypeID, 25.5D, "Widget " & m_strTag, 1, "", 1, CInt(m_lngCustomerID), True, True)
        m_lngItemID = CLng(clsDatabaseFunctions.ItemGetDatasetByItemCode("I" & m_strTag).Tables(0).Rows(0)("ItemID"))
        ' The variable is set for the whole process and points the e-mail actions at this test's
        ' outbox.
        Environment.SetEnvironmentVariable("OUTLOOK_OUTBOX", m_strOutbox)
    End Sub

    ''' <summary>The explorer-bar item with this key (or, where keys are not set, this text).</summary>
    Private Shared Function Click(ByVal uebBar As UltraExplorerBar, ByVal strKey As String) As ItemEventArgs
        ' All groups are searched, and the first item whose key or caption matches is used. First
        ' throws when none does.
        Return New ItemEventArgs(uebBar.Groups.SelectMany(Function(g) g.Items).First(Function(i) i.Key = strKey OrElse i.Text = strKey))
    End Function

    ''' <summary>Calls a button's Click handler with the button as sender, as a click would.</summary>
    Private Shared Sub ClickButton(ByVal frmQuote As frmQuoteAddEdit, ByVal strHandler As String, ByVal btnSender As Control)
        ' The handlers are private instance methods, so reflection calls them with the sender
        ' given. The section tests use the sender to pick the direction.
        GetType(frmQuoteAddEdit).GetMethod(strHandler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frmQuote, New Object() {btnSender, EventArgs.Empty})
    End Sub

    ''' <summary>Opens the quote form as frmQuoteView leaves the globals: 0 for a new quote.</summary>
    Private Shared Function OpenQuote(ByVal lngQuoteID As Long) As frmQuoteAddEdit
        ' ID 0 with both copy flags off opens an empty quote.
        g_lngQuoteID = lngQuoteID
        g_blnCopyQuote = False
        g_blnCopyQuoteWithItems = False
        Dim frmQuote As New frmQuoteAddEdit
        frmQuote.Show()
        Return frmQuote
    End Function

    ''' <summary>Picks this test's customer and contact, names the quote and saves it.</summary>
    Private Function SaveNewQuote(ByVal frmQuote As frmQuoteAddEdit, ByVal strDescription As String) As List(Of String)
        frmQuote.cmbCustomer.Value = m_lngCustomerID
        frmQuote.cmbCustomerFirstName.Value = m_lngContactID
        frmQuote.txtQuoteDescription.Text = strDescription
        ' The first section is named Main, which the section test later reads back.
        frmQuote.txtSectionDesc.Text = "Main"
        ' The save's messages are returned. A good new save shows only "Quote Saved".
        Return RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Save Quote")))
    End Function

    ''' <summary>Insert Item: this test's item chosen in frmItemSelect, then saved from frmQuoteItemEdit.</summary>
    Private Sub InsertItem(ByVal frmQuote As frmQuoteAddEdit, ByVal intQty As Integer)
        ' Insert Item opens the item picker and then the quantity form. The lambda handles each
        ' one by its type.
        RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Insert Item")), ,
            Sub(frmDialog)
                If TypeOf frmDialog Is frmItemSelect Then
                    Dim frmSelect As frmItemSelect = CType(frmDialog, frmItemSelect)
                    Dim objPick As Action =
                        Sub()
                            ' Cell 0 of the picker's grid holds the item ID.
                            frmSelect.dg.ActiveRow = frmSelect.dg.Rows.First(Function(r) CLng(r.Cells(0).Value) = m_lngItemID)
                            CallHandler(frmSelect, "uebItems_ItemClick", Click(frmSelect.uebItems, "Select"))
                        End Sub
                    ' Its Load pumps messages before the list is filled; the pick waits for Shown then.
                    If frmSelect.dg.Rows.Any() Then objPick() Else AddHandler frmSelect.Shown, Sub() objPick()
                ElseIf TypeOf frmDialog Is frmQuoteItemEdit Then
                    ' The quantity is typed as text and saved, which adds the item to the quote's
                    ' current section.
                    CType(frmDialog, frmQuoteItemEdit).txtQuoteItemQty.Text = CStr(intQty)
                    CallHandler(frmDialog, "btnSave_Click", EventArgs.Empty)
                End If
            End Sub)
    End Sub

    ''' <summary>A saved quote of this test's customer with two of the item; returns its ID.</summary>
    Private Function CreateQuote(ByVal strDescription As String) As Long
        ' After the save, g_lngQuoteID holds the new quote's ID. It is read before the form is
        ' disposed when the Using block ends.
        Using frmQuote As frmQuoteAddEdit = OpenQuote(0)
            SaveNewQuote(frmQuote, strDescription)
            InsertItem(frmQuote, 2)
            Return g_lngQuoteID
        End Using
    End Function

    Private Shared Function QuoteNo(ByVal lngQuoteID As Long) As String
        ' CInt throws OverflowException for an ID above Integer.MaxValue.
        Return CStr(clsDatabaseFunctions.QuoteGetDatasetByQuoteID(CInt(lngQuoteID)).Tables(0).Rows(0)("QuoteNo"))
    End Function

    ''' <summary>The start page with the list narrowed to one quote number and its row selected.</summary>
    Private Shared Function ViewOn(ByVal strQuoteNo As String) As frmQuoteView
        Dim frmView As New frmQuoteView
        frmView.Show()
        frmView.txtQuoteNo.Text = strQuoteNo
        CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
        ' With no matching quote, no row is activated, and actions on the list then find no
        ' selection.
        If frmView.dg.Rows.Count > 0 Then frmView.dg.ActiveRow = frmView.dg.Rows(0)
        Return frmView
    End Function

    <Fact>
    Public Sub NewQuoteWithAnItemFromTheStartPageIsListedUnderItsGeneratedNumber()
        ' Trading-name code, the date, the employee's initials and today's sequence number.
        Dim strExpected As String = "MC" & Now.ToString("yyMMdd") & "AU" & (clsDatabaseFunctions.QuoteGetAllQuoteID(Today, Today.AddDays(1)).Tables(0).Rows.Count + 1)
        Dim strShown As String = ""
        Using frmView As New frmQuoteView
            frmView.Show()
            RunAnsweringDialogs(Sub() CallHandler(frmView, "uebQuote_ItemClick", Click(frmView.uebQuote, "New")), ,
                Sub(frmDialog)
                    ' Only the quote editor is filled and saved here. Any other form is passed
                    ' over.
                    If Not TypeOf frmDialog Is frmQuoteAddEdit Then Exit Sub
                    Dim frmQuote As frmQuoteAddEdit = CType(frmDialog, frmQuoteAddEdit)
                    ' The number is read when the form opens, before the save.
                    strShown = frmQuote.txtQuoteNo.Text
                    Assert.Equal({"Quote Saved"}, SaveNewQuote(frmQuote, "New " & m_strTag))
                    InsertItem(frmQuote, 3)
                    ' Cancel Quote after the save closes the editor, and the quote stays saved,
                    ' since the list finds it.
                    CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Cancel Quote"))
                End Sub)
            ' The expected number is "MC", today as yyMMdd, "AU" and the count of today's quotes
            ' plus one, counted before the save. With two earlier quotes today, it ends in 3.
            Assert.Equal(strExpected, strShown)
            frmView.txtQuoteNo.Text = strShown
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal(1, frmView.dg.Rows.Count)
            Assert.Equal("New " & m_strTag, CStr(frmView.dg.Rows(0).Cells("QuoteDescription").Value))
        End Using
        ' The quote found by its number holds a single item row.
        Dim drItem As DataRow = clsDatabaseFunctions.QuoteItemGetByQuoteIDDataset(clsDatabaseFunctions.QuoteGetDatasetByQuoteNo(strShown).Tables(0).Rows(0)("QuoteID")).Tables(0).Rows.Cast(Of DataRow)().Single()
        ' The row holds this test's item with the quantity 3 typed in the dialog.
        Assert.Equal({m_lngItemID, 3L}, {CLng(drItem("ItemID")), CLng(drItem("QuoteItemQty"))})
    End Sub

    <Fact>
    Public Sub EditFromTheListShowsWhatWasSavedAndSavesTheChange()
        Dim lngQuoteID As Long = CreateQuote("Edit " & m_strTag)
        ' The values are captured inside the dialog and asserted once it has closed.
        Dim strCustomer As String = "", intItems As Integer, strValue As String = ""
        Using frmView As frmQuoteView = ViewOn(QuoteNo(lngQuoteID))
            RunAnsweringDialogs(Sub() CallHandler(frmView, "uebQuote_ItemClick", Click(frmView.uebQuote, "Edit")), ,
                Sub(frmDialog)
                    If Not TypeOf frmDialog Is frmQuoteAddEdit Then Exit Sub
                    Dim frmQuote As frmQuoteAddEdit = CType(frmDialog, frmQuoteAddEdit)
                    strCustomer = frmQuote.cmbCustomer.Text & "/" & frmQuote.txtCustomerLastName.Text & "/" & frmQuote.txtQuoteDescription.Text
                    intItems = frmQuote.dgItems.Rows.Count
                    ' CreateQuote stored two of the item at 25.50, so the estimate shows 51.00.
                    strValue = frmQuote.txtEstimatedValue.Text
                    frmQuote.txtQuoteDescription.Text = "Edited " & m_strTag
                    ' The inner call answers the save's own message while the editor is still
                    ' open.
                    RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Save Quote")))
                    ' Closing the editor ends the dialog, so the Edit click returns.
                    frmQuote.Close()
                End Sub)
        End Using
        Assert.Equal("Customer " & m_strTag & "/Last" & m_strTag & "/Edit " & m_strTag, strCustomer)
        Assert.Equal(1, intItems)
        Assert.Equal("51.00", strValue)
        Assert.Equal("Edited " & m_strTag, CStr(clsDatabaseFunctions.QuoteGetDatasetByQuoteID(CInt(lngQuoteID)).Tables(0).Rows(0)("QuoteDescription")))
    End Sub

    ''' <summary>A copy gets a new number; with items it is saved at once holding copies of the
    ''' items, without them it is saved by the user and holds none. The source keeps its item.</summary>
    <Theory>
    <InlineData("Copy With Items", 1)>
    <InlineData("Copy", 0)>
    Public Sub CopyMakesANewQuoteNumberWithOrWithoutTheItems(ByVal strAction As String, ByVal intItems As Integer)
        Dim lngSourceID As Long = CreateQuote("Source " & m_strTag)
        Dim strCopyNo As String = ""
        Using frmView As frmQuoteView = ViewOn(QuoteNo(lngSourceID))
            RunAnsweringDialogs(Sub() CallHandler(frmView, "uebQuote_ItemClick", Click(frmView.uebQuote, strAction)), ,
                Sub(frmDialog)
                    If Not TypeOf frmDialog Is frmQuoteAddEdit Then Exit Sub
                    Dim frmQuote As frmQuoteAddEdit = CType(frmDialog, frmQuoteAddEdit)
                    ' The copy's number is read as it opens, before it is saved.
                    strCopyNo = frmQuote.txtQuoteNo.Text
                    RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Save Quote")))
                    frmQuote.Close()
                End Sub)
        End Using
        Assert.NotEqual(QuoteNo(lngSourceID), strCopyNo)
        ' Exactly one quote carries the copy's number, whichever copy action made it.
        Dim drCopy As DataRow = clsDatabaseFunctions.QuoteGetDatasetByQuoteNo(strCopyNo).Tables(0).Rows.Cast(Of DataRow)().Single()
        Assert.Equal("Source " & m_strTag, CStr(drCopy("QuoteDescription")))
        Dim dsItems As DataSet = clsDatabaseFunctions.QuoteItemGetByQuoteIDDataset(CLng(drCopy("QuoteID")))
        Assert.Equal(intItems, dsItems.Tables(0).Rows.Count)
        ' With items, the copy's item row points at the same item as the source's.
        If intItems > 0 Then Assert.Equal(m_lngItemID, CLng(dsItems.Tables(0).Rows(0)("ItemID")))
        ' The source still has its one item row, so the copy made new rows.
        Assert.Equal(1, clsDatabaseFunctions.QuoteItemGetByQuoteIDDataset(lngSourceID).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteDeactivatesTheSelectedQuoteAndWithNoRowSaysSo()
        Dim lngQuoteID As Long = CreateQuote("Delete " & m_strTag)
        Using frmView As frmQuoteView = ViewOn(QuoteNo(lngQuoteID))
            ' The only message is the confirmation naming the quote. The delete goes ahead with
            ' the answer it is given.
            Assert.Equal({"Are you sure you want to delete quote " & QuoteNo(lngQuoteID) & "?"},
                         RunAnsweringDialogs(Sub() CallHandler(frmView, "uebQuote_ItemClick", Click(frmView.uebQuote, "Delete"))))
            ' The refreshed list drops the quote.
            Assert.Equal(0, frmView.dg.Rows.Count)
            ' The row remains with QuoteIsActive False, so Delete deactivates rather than removes
            ' it.
            Assert.False(CBool(clsDatabaseFunctions.QuoteGetDatasetByQuoteID(CInt(lngQuoteID)).Tables(0).Rows(0)("QuoteIsActive")))

            ' No row is left to select, so a second Delete only warns.
            Assert.Equal({"Need to select a record to delete."},
                         RunAnsweringDialogs(Sub() CallHandler(frmView, "uebQuote_ItemClick", Click(frmView.uebQuote, "Delete"))))
        End Using
    End Sub

    <Fact>
    Public Sub SectionsAreAddedSteppedThroughRenamedAndDeleted()
        Using frmQuote As frmQuoteAddEdit = OpenQuote(CreateQuote("Sections " & m_strTag))
            ' Adding a section makes it current and leaves its ID in g_lngSectionID.
            ClickButton(frmQuote, "btnAddSection_Click", frmQuote.btnAddSection)
            Dim lngSecondID As Long = g_lngSectionID
            frmQuote.txtSectionDesc.Text = "Second " & m_strTag
            ClickButton(frmQuote, "btnSaveSection_Click", frmQuote.btnSaveSection)
            ' The status shows the current section and the total count.
            Assert.Equal("Section 2 of 2", frmQuote.lblSectionStatus.Text)
            Assert.Equal("Second " & m_strTag, CStr(clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(lngSecondID).Tables(0).Rows(0)("QuoteSectionDesc")))

            ' The Next handler is called with the Prev button as sender and steps back, so one
            ' handler serves both buttons.
            ClickButton(frmQuote, "btnNextSection_Click", frmQuote.btnPrevSection)
            Assert.Equal("Section 1 of 2", frmQuote.lblSectionStatus.Text)
            Assert.Equal("Main", frmQuote.txtSectionDesc.Text)
            ' Section 1 is Main and shows its one item row from CreateQuote.
            Assert.Equal(1, frmQuote.dgItems.Rows.Count)

            ClickButton(frmQuote, "btnNextSection_Click", frmQuote.btnNextSection)
            Assert.Equal("Second " & m_strTag, frmQuote.txtSectionDesc.Text)
            ' The confirmation is answered by default, and the section is removed from the table.
            RunAnsweringDialogs(Sub() ClickButton(frmQuote, "btnDeleteSection_Click", frmQuote.btnDeleteSection))
            Assert.Equal("Section 1 of 1", frmQuote.lblSectionStatus.Text)
            Assert.Equal(0, clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(lngSecondID).Tables(0).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ItemsLandInTheCurrentSectionAndTheTotalsFollowInsertEditAndDelete()
        Using frmQuote As frmQuoteAddEdit = OpenQuote(CreateQuote("Items " & m_strTag))
            ' The new second section is current, so the item goes into it.
            ClickButton(frmQuote, "btnAddSection_Click", frmQuote.btnAddSection)
            InsertItem(frmQuote, 3)
            ' The new section holds only this item.
            Dim drItem As DataRow = clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(g_lngSectionID).Tables(0).Rows.Cast(Of DataRow)().Single()
            Assert.Equal(3L, CLng(drItem("QuoteItemQty")))
            ' 2 and 3 at 25.50, and GST at the seeded 10%.
            Assert.Equal({"127.50", "12.75"}, {frmQuote.txtEstimatedValue.Text, frmQuote.txtGST.Text})

            frmQuote.dgItems.ActiveRow = frmQuote.dgItems.Rows(0)
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Edit Item")), ,
                Sub(frmDialog)
                    CType(frmDialog, frmQuoteItemEdit).txtQuoteItemQty.Text = "4"
                    CallHandler(frmDialog, "btnSave_Click", EventArgs.Empty)
                End Sub)
            ' The estimate covers both sections: 2 plus 4 at 25.50 is 153.00.
            Assert.Equal("153.00", frmQuote.txtEstimatedValue.Text)
            ' The section's stored subtotal follows the edit: 4 at 25.50.
            Assert.Equal(102D, CDec(clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(g_lngSectionID).Tables(0).Rows(0)("QuoteSectionSubTotal")))

            frmQuote.dgItems.ActiveRow = frmQuote.dgItems.Rows(0)
            ' Delete Item removes the active row of the current section.
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Delete Item")))
            ' Only section 1's two items remain, so 51.00, and the current section's grid is
            ' empty.
            Assert.Equal("51.00", frmQuote.txtEstimatedValue.Text)
            Assert.Equal(0, frmQuote.dgItems.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EditItemWithNoItemSelectedSaysSoAndWritesNothing()
        Using frmQuote As frmQuoteAddEdit = OpenQuote(0)
            frmQuote.cmbCustomer.Value = m_lngCustomerID
            ' The quote is new and unsaved, with a customer but no item row to edit.
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Edit Item")))
            Assert.Equal({"Need to select a record to update."}, lstMessages)
            ' The click did not save the quote: the ID stays 0, and no stored quote has the shown
            ' number.
            Assert.Equal(0L, g_lngQuoteID)
            Assert.Equal(0, clsDatabaseFunctions.QuoteGetDatasetByQuoteNo(frmQuote.txtQuoteNo.Text).Tables(0).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FollowupsByPhoneAndEmailAreRecordedEditedAndDeleted()
        Using frmQuote As frmQuoteAddEdit = OpenQuote(CreateQuote("Followup " & m_strTag))
            ' The ID is kept for the final read of the followups from the database.
            Dim lngQuoteID As Long = g_lngQuoteID
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Phone Followup")), ,
                Sub(frmDialog)
                    CType(frmDialog, frmQuoteFollowupEdit).txtQuoteFollowupNote.Text = "Rang " & m_strTag
                    CallHandler(frmDialog, "btnSave_Click", EventArgs.Empty)
                End Sub)
            ' Email Followup opens no form. It records a note naming the contact's e-mail and
            ' leaves a draft in the outbox.
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Email Followup")))
            ' The notes are ordered by length. "Rang " plus the tag is 13 characters, and the
            ' e-mail note, at 39, comes second.
            Assert.Equal({"Rang " & m_strTag, "Followup e-mail to " & m_strTag & "@example.com"},
                         frmQuote.dgFollowup.Rows.Select(Function(r) CStr(r.Cells("QuoteFollowupNote").Value)).OrderBy(Function(s) s.Length).ToArray())
            ' The draft folder's name holds "Followup_on_Quote_No._" and the quote number.
            Assert.Contains(Directory.GetDirectories(m_strOutbox), Function(d) d.Contains("Followup_on_Quote_No._" & frmQuote.txtQuoteNo.Text))

            ' The phone note is made active so that Edit Followup opens it.
            frmQuote.dgFollowup.ActiveRow = frmQuote.dgFollowup.Rows.First(Function(r) CStr(r.Cells("QuoteFollowupNote").Value).StartsWith("Rang"))
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Edit Followup")), ,
                Sub(frmDialog)
                    CType(frmDialog, frmQuoteFollowupEdit).txtQuoteFollowupNote.Text = "Rang again " & m_strTag
                    CallHandler(frmDialog, "btnSave_Click", EventArgs.Empty)
                End Sub)
            frmQuote.dgFollowup.ActiveRow = frmQuote.dgFollowup.Rows.First(Function(r) CStr(r.Cells("QuoteFollowupNote").Value).StartsWith("Followup"))
            ' The e-mail note is made active and deleted without a dialog.
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Delete Followup")))

            Dim drNote As DataRow = clsDatabaseFunctions.QuoteFollowupGetDatasetByQuoteID(lngQuoteID).Tables(0).Rows.Cast(Of DataRow)().Single()
            ' One note is left: the edited phone note, recorded for the logged-in user "admin".
            Assert.Equal({"Rang again " & m_strTag, "admin"}, {CStr(drNote("QuoteFollowupNote")), CStr(drNote("QuoteFollowupPerson"))})
        End Using
    End Sub

    <Fact>
    Public Sub PreviewShowsTheQuoteWithItsItems()
        Dim strShown As String = ""
        Using frmQuote As frmQuoteAddEdit = OpenQuote(CreateQuote("Preview " & m_strTag))
            ' Preview opens a form and shows no message box.
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Preview Quote")), ,
                Sub(frmDialog)
                    ' Find with True searches all nested controls. Index 0 throws if the form has
                    ' no txtReport.
                    strShown = frmDialog.Controls.Find("txtReport", True)(0).Text
                    frmDialog.Close()
                End Sub)
            Assert.Empty(lstMessages)
            ' The report text names the report file and lists field values as name: value.
            Assert.Contains("Report: rptQuotePreview.rpt", strShown)
            Assert.Contains("QuoteNo: " & frmQuote.txtQuoteNo.Text, strShown)
        End Using
        ' The quote's item line carries the item's description.
        Assert.Contains("QuoteItemDescription: Widget " & m_strTag, strShown)
    End Sub

    <Fact>
    Public Sub EmailLeavesADraftWithTheExportedQuoteAttached()
        Using frmQuote As frmQuoteAddEdit = OpenQuote(CreateQuote("Email " & m_strTag))
            Dim strQuoteNo As String = frmQuote.txtQuoteNo.Text
            ' Email Quote shows no message.
            Assert.Empty(RunAnsweringDialogs(Sub() CallHandler(frmQuote, "uebQuote_ItemClick", Click(frmQuote.uebQuote, "Email Quote"))))
            ' The draft folder's name ends with "_" and the quote number. The outbox is new per
            ' test, so Single finds just this one.
            Dim strDraft As String = Directory.GetDirectories(m_strOutbox).Single(Function(d) d.EndsWith("_" & strQuoteNo))
            ' The exported quote is a PDF named after the quote number.
            Assert.True(File.Exists(Path.Combine(strDraft, strQuoteNo & ".pdf")))
            ' The draft's message.eml is addressed to the contact's e-mail, with the quote number
            ' as its subject.
            Dim strMessage As String = File.ReadAllText(Path.Combine(strDraft, "message.eml"))
            Assert.Contains("To: " & m_strTag & "@example.com", strMessage)
            Assert.Contains("Subject: " & strQuoteNo, strMessage)
        End Using
    End Sub

    ''' <summary>The payment's "..." button edits the payment chosen in the combo, which then offers it.</summary>
    <Fact>
    Public Sub PaymentButtonEditsTheChosenPayment()
        ' The second argument True is given when the payment is inserted, before the payment is
        ' found by its description.
        clsDatabaseFunctions.PaymentInsert("Pay " & m_strTag, True)
        Dim lngPaymentID As Long = CLng(clsDatabaseFunctions.PaymentGetDataset("Pay " & m_strTag).Tables(0).Rows(0)("PaymentID"))
        Using frmQuote As frmQuoteAddEdit = OpenQuote(0)
            ' The button edits whichever payment the combo holds, so it is chosen first.
            frmQuote.cmbPayment.Value = lngPaymentID
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "btnPayment_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    CType(frmDialog, frmPaymentAddEdit).txtPaymentDescription.Text = "Paid " & m_strTag
                    CallHandler(frmDialog, "btnSaveExit_Click", EventArgs.Empty)
                End Sub)
            ' The combo keeps the same ID and shows the new description, so its list was
            ' refreshed.
            Assert.Equal(lngPaymentID, CLng(frmQuote.cmbPayment.Value))
            Assert.Equal("Paid " & m_strTag, frmQuote.cmbPayment.Text)
        End Using
        Assert.Equal("Paid " & m_strTag, CStr(clsDatabaseFunctions.PaymentGetDatasetByPaymentID(lngPaymentID).Tables(0).Rows(0)("PaymentDescription")))
    End Sub

    ''' <summary>The customer picker's Select puts the company on the quote and lists its contacts.</summary>
    <Fact>
    Public Sub CustomerPickerSetsTheCustomerAndItsContacts()
        Using frmQuote As frmQuoteAddEdit = OpenQuote(0)
            RunAnsweringDialogs(Sub() CallHandler(frmQuote, "btnCustomer_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    Dim frmSelect As frmCompanyCustomerSelect = CType(frmDialog, frmCompanyCustomerSelect)
                    ' Cell 0 of the picker's grid holds the company ID. The first match is
                    ' selected.
                    frmSelect.dg.ActiveRow = frmSelect.dg.Rows.First(Function(r) CLng(r.Cells(0).Value) = m_lngCustomerID)
                    CallHandler(frmSelect, "UltraExplorerBar1_ItemClick", Click(frmSelect.UltraExplorerBar1, "Select"))
                End Sub)
            Assert.Equal("Customer " & m_strTag, frmQuote.cmbCustomer.Text)
            ' Choosing the contact fills in its last name and first phone number.
            frmQuote.cmbCustomerFirstName.Value = m_lngContactID
            Assert.Equal({"Last" & m_strTag, "02 1111"}, {frmQuote.txtCustomerLastName.Text, frmQuote.txtPhone.Text})
        End Using
    End Sub

    ''' <summary>
    ''' The list's item filters go through QuoteGetDataset: every field narrows it, and it lists
    ''' only active quotes that have items. Without item filters QuoteActiveGetDataset also lists
    ''' a quote with no items yet, but no inactive one.
    ''' </summary>
    ''' <summary>The list's To date includes the quotes of that day and none of the next.</summary>
    <Fact>
    Public Sub QuoteListToDateIncludesThatDayAndNotTheNext()
        Using frmView As frmQuoteView = ViewOn(QuoteNo(CreateQuote("Dated " & m_strTag)))
            ' With the To date set to yesterday, the quote made today is not listed.
            frmView.cmbDateTo.Value = Today.AddDays(-1)
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal(0, frmView.dg.Rows.Count)
            ' With the To date set to today, today's quote is listed, so the whole day counts.
            frmView.cmbDateTo.Value = Today
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal(1, frmView.dg.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub QuoteListFiltersByEachFieldAndListsOnlyActiveQuotes()
        Dim lngActive As Long = CreateQuote("Active " & m_strTag)
        Dim lngInactive As Long = CreateQuote("Inactive " & m_strTag)
        ' The quote is made inactive through the data layer and must drop out of both lists.
        clsDatabaseFunctions.QuoteDelete(CInt(lngInactive), False)
        Dim lngEmpty As Long
        Using frmQuote As frmQuoteAddEdit = OpenQuote(0)
            ' This quote is saved but gets no item.
            SaveNewQuote(frmQuote, "Empty " & m_strTag)
            lngEmpty = g_lngQuoteID
        End Using
        ' The filters run from today to tomorrow, and the To date is the same in every call.
        Dim dtFrom As Date = Today, dtTo As Date = Today.AddDays(1)
        ' Runs QuoteGetDataset with the given filters and returns the listed quote IDs in the
        ' order returned.
        Dim fnList = Function(strNo As String, strCustomer As String, strFirst As String, strLast As String, strStage As String, dtStart As Date, strCode As String, strDesc As String) _
            clsDatabaseFunctions.QuoteGetDataset(strNo, strCustomer, strFirst, strLast, strStage, dtStart, dtTo, strCode, strDesc).Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("QuoteID"))).ToArray()

        ' The tag matches all three quotes' customer, but only the active one with items is
        ' listed.
        Assert.Equal({lngActive}, fnList("", m_strTag, "", "", "", dtFrom, "", ""))
        Assert.Equal({lngActive}, fnList(QuoteNo(lngActive), "", "", "", "", dtFrom, "", ""))
        ' Partial values, such as "ast" plus the tag inside the last name, still find the quote,
        ' and the filters combine.
        Assert.Equal({lngActive}, fnList("", "", "Jan", "ast" & m_strTag, "Curr", dtFrom, "I" & m_strTag, "Widget " & m_strTag))
        ' The stage "Won" leaves out the new quote.
        Assert.Empty(fnList("", m_strTag, "", "", "Won", dtFrom, "", ""))
        ' A start date of tomorrow leaves out the quote made today.
        Assert.Empty(fnList("", m_strTag, "", "", "", dtTo, "", ""))
        ' A first name the contact does not have leaves it out.
        Assert.Empty(fnList("", m_strTag, "Tom", "", "", dtFrom, "", ""))

        ' The IDs are sorted so the comparison does not depend on the order of the list.
        Dim lstActive As Long() = clsDatabaseFunctions.QuoteActiveGetDataset("", m_strTag, "", "", "", dtFrom, dtTo).Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("QuoteID"))).OrderBy(Function(l) l).ToArray()
        ' Without item filters, the quote with no items is listed too, while the inactive one is
        ' still left out.
        Assert.Equal({lngActive, lngEmpty}, lstActive)
    End Sub
End Class
