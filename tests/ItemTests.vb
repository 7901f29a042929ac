Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Quote / List Items: the item list and the item form with its warranty, lead time and supplier
''' buttons, driven through the forms' own handlers.
''' </summary>
<Collection("Database")>
Public Class ItemTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own tag and, through the
    ''' constructor, its own supplier and item type.
    ''' </summary>
    Private ReadOnly m_strTag As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly m_lngSupplierID As Long
    Private ReadOnly m_lngTypeID As Long

    Public Sub New(ByVal objServer As clsTestServer)
        ' The first row the lookup returns for "Supplier" gives the company type the new supplier
        ' is created with.
        Dim lngSupplierType As Long = CLng(clsDatabaseFunctions.CompanyTypeGetDataset("Supplier", True).Tables(0).Rows(0)("CompanyTypeID"))
        clsDatabaseFunctions.CompanyInsert("S" & m_strTag, "Supplier " & m_strTag, "", True, "", CInt(lngSupplierType), "")
        ' The supplier's ID is read back by its code "S" plus the tag; column 0 of the first row
        ' holds it.
        m_lngSupplierID = CLng(clsDatabaseFunctions.CompanyGetDataset("S" & m_strTag, "", "", True, True).Tables(0).Rows(0)(0))
        clsDatabaseFunctions.ItemTypeInsert("Type " & m_strTag)
        ' The new type is picked out of the full item-type list by its exact name, which the tag
        ' keeps unique.
        m_lngTypeID = CLng(clsDatabaseFunctions.ItemTypeGetDataset().Tables(0).Select("ItemTypeName = 'Type " & m_strTag & "'")(0)("ItemTypeID"))
    End Sub

    ''' <summary>
    ''' Resolves the code to an ID, then reads the row by ID, so the assertions see the columns of
    ''' the by-ID query such as price, lead time, warranty, company and type.
    ''' </summary>
    Private Shared Function ItemRow(ByVal strCode As String) As DataRow
        Return clsDatabaseFunctions.ItemGetDatasetByItemID(CLng(clsDatabaseFunctions.ItemGetDatasetByItemCode(strCode).Tables(0).Rows(0)("ItemID"))).Tables(0).Rows(0)
    End Function

    ''' <summary>
    ''' Inserts an item at price 12.50 with this test's type and supplier and returns its ID read
    ''' back by code. The code must be new, or Rows(0) may return another item.
    ''' </summary>
    Private Function NewItem(ByVal strCode As String, ByVal strDescription As String) As Long
        clsDatabaseFunctions.ItemInsert(strCode, m_lngTypeID, 12.5D, strDescription, 1, "Note", 1, CInt(m_lngSupplierID), True, True)
        Return CLng(clsDatabaseFunctions.ItemGetDatasetByItemCode(strCode).Tables(0).Rows(0)("ItemID"))
    End Function

    ''' <summary>
    ''' Builds click arguments for the item of the first group with this caption. Single throws if
    ''' that group has no such item or more than one.
    ''' </summary>
    Private Shared Function ItemClick(ByVal uebBar As UltraExplorerBar, ByVal strItem As String) As ItemEventArgs
        Return New ItemEventArgs(uebBar.Groups(0).Items.Cast(Of UltraExplorerBarItem)().Single(Function(i) i.Text = strItem))
    End Function

    <Fact>
    Public Sub ListFiltersByCodeDescriptionAndSupplier()
        NewItem("A" & m_strTag, "Bolt " & m_strTag)
        NewItem("B" & m_strTag, "Nut " & m_strTag)
        Using frmView As New frmItemView
            frmView.Show()
            ' Only the tag is typed as the code, yet both "A" and "B" codes are listed, so the
            ' code filter matches text inside the code.
            frmView.txtItemCode.Text = m_strTag
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal(2, frmView.dg.Rows.Count)

            ' The description and supplier are added to the code filter already set. The three
            ' together narrow the two items to the nut.
            frmView.txtItemDescription.Text = "Nut"
            frmView.cmbItemSupplier.Value = m_lngSupplierID
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            Assert.Equal("B" & m_strTag, CStr(frmView.dg.Rows(0).Cells("ItemCode").Value))
            Assert.Equal(1, frmView.dg.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub NewItemFromTheListIsSavedWithItsChoicesAndListed()
        Dim strCode As String = "N" & m_strTag
        Using frmView As New frmItemView
            frmView.Show()
            frmView.txtItemCode.Text = strCode
            ' New opens frmItemAddEdit while the click is still running. The lambda fills that
            ' dialog and saves it before the click returns.
            RunAnsweringDialogs(Sub() CallHandler(frmView, "uebItem_ItemClick", ItemClick(frmView.uebItem, "New")), ,
                Sub(frmDialog)
                    Dim frmItem As frmItemAddEdit = CType(frmDialog, frmItemAddEdit)
                    frmItem.txtItemCode.Text = strCode
                    frmItem.txtItemDescription.Text = "Washer"
                    frmItem.txtItemPrice.Text = "3.25"
                    ' Lead time 2 and warranty 3 are chosen by ID. The final assertion checks that
                    ' the IDs, not the captions, were stored.
                    frmItem.cmbItemLeadTime.Value = 2
                    frmItem.cmbItemWarranty.Value = 3
                    frmItem.cmbItemSupplier.Value = m_lngSupplierID
                    frmItem.cmbItemType.Value = m_lngTypeID
                    CallHandler(frmItem, "btnSave_Click", EventArgs.Empty)
                End Sub)
            ' Back on the list, the code typed before New still filters it, and it now shows
            ' exactly the saved item.
            Assert.Equal(1, frmView.dg.Rows.Count)
        End Using
        Dim drItem As DataRow = ItemRow(strCode)
        Assert.Equal(3.25D, CDec(drItem("ItemPrice")))
        ' The order is lead time, warranty, company, then type, matching the values picked in the
        ' dialog.
        Assert.Equal(New Long() {2, 3, m_lngSupplierID, m_lngTypeID}, {CLng(drItem("LeadTimeID")), CLng(drItem("WarrantyID")), CLng(drItem("CompanyID")), CLng(drItem("ItemTypeID"))})
    End Sub

    ''' <summary>The form fills its combos before it binds them; the chosen rows must still show.</summary>
    <Fact>
    Public Sub EditShowsTheItemInItsCombosAndSavesTheChange()
        Dim lngItemID As Long = NewItem("E" & m_strTag, "Hinge")
        ' The form takes the item to open from these globals. A nonzero ID with copy off opens
        ' that item for editing.
        g_lngItemID = lngItemID
        g_blnCopyItem = False
        Using frmItem As New frmItemAddEdit
            frmItem.Show()
            ' Text is compared rather than Value, so the combos must show the names of the item's
            ' supplier and type.
            Assert.Equal("Supplier " & m_strTag, frmItem.cmbItemSupplier.Text)
            Assert.Equal("Type " & m_strTag, frmItem.cmbItemType.Text)
            ' Warranty 1 is what NewItem stored for the item.
            Assert.Equal(1L, CLng(frmItem.cmbItemWarranty.Value))
            ' A price that is not a number gives exactly one message, and the form stays open, so
            ' nothing is saved.
            frmItem.txtItemPrice.Text = "abc"
            Assert.Single(RunAnsweringDialogs(Sub() CallHandler(frmItem, "btnSave_Click", EventArgs.Empty)))
            Assert.False(frmItem.IsDisposed)
            frmItem.txtItemPrice.Text = "99.5"
            ' Another item's code is refused; the item's own code is kept.
            NewItem("F" & m_strTag, "Latch")
            frmItem.txtItemCode.Text = "F" & m_strTag
            ' The message text is compared exactly, wording included. Changing the message in the
            ' form breaks this assertion.
            Assert.Equal("Item Code has already in the database, please use a different Item Code.", RunAnsweringDialogs(Sub() CallHandler(frmItem, "btnSave_Click", EventArgs.Empty)).Single())
            Assert.False(frmItem.IsDisposed)
            frmItem.txtItemCode.Text = "E" & m_strTag
            ' With the item's own code back in the box, the save goes through with the price 99.5
            ' typed earlier.
            CallHandler(frmItem, "btnSave_Click", EventArgs.Empty)
        End Using
        Assert.Equal(99.5D, CDec(clsDatabaseFunctions.ItemGetDatasetByItemID(lngItemID).Tables(0).Rows(0)("ItemPrice")))
        ' The refused save left F as the only item with its code. E was not renamed to F.
        Assert.Equal(1, clsDatabaseFunctions.ItemGetDatasetByItemCode("F" & m_strTag).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub CopyRefusesATakenCodeThenInsertsANewItemWithTheSourceFields()
        Dim strSource As String = "C" & m_strTag
        g_lngItemID = NewItem(strSource, "Bracket")
        ' With copy on, the form loads the source item but starts with an empty code, as the next
        ' assertion checks.
        g_blnCopyItem = True
        Using frmItem As New frmItemAddEdit
            frmItem.Show()
            Assert.Equal("", frmItem.txtItemCode.Text)
            frmItem.txtItemCode.Text = strSource
            ' The source's own code counts as taken, even though the copy was loaded from that
            ' item.
            Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmItem, "btnSave_Click", EventArgs.Empty))
            Assert.Equal("Item Code has already in the database, please use a different Item Code.", lstMessages.Single())
            Assert.False(frmItem.IsDisposed)
            frmItem.txtItemCode.Text = strSource & "2"
            ' A new code lets the copy be inserted as a second item rather than written over the
            ' source.
            CallHandler(frmItem, "btnSave_Click", EventArgs.Empty)
        End Using
        ' The source still exists once under its code. The copy did not update it.
        Assert.Equal(1, clsDatabaseFunctions.ItemGetDatasetByItemCode(strSource).Tables(0).Rows.Count)
        Dim drCopy As DataRow = ItemRow(strSource & "2")
        ' The copy keeps the source's description and supplier.
        Assert.Equal("Bracket", CStr(drCopy("ItemDescription")))
        Assert.Equal(m_lngSupplierID, CLng(drCopy("CompanyID")))
    End Sub

    ''' <summary>g_lngWarrantyID is never set by the item form, so its button always adds a warranty.</summary>
    <Fact>
    Public Sub WarrantyButtonAddsAWarrantyThatTheComboThenOffers()
        Dim strWarranty As String = "Warranty " & m_strTag
        ' ID 0 with copy off opens an empty form for a new item.
        g_lngItemID = 0
        g_blnCopyItem = False
        Using frmItem As New frmItemAddEdit
            frmItem.Show()
            RunAnsweringDialogs(Sub() CallHandler(frmItem, "btnWarranty_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    CType(frmDialog, frmWarrantyAddEdit).txtWarrantyDescription.Text = strWarranty
                    CallHandler(frmDialog, "btnSaveExit_Click", EventArgs.Empty)
                End Sub)
            ' The warranty saved in the dialog is found by its description, and Rows(0) throws if
            ' it was not written.
            Dim lngWarrantyID As Long = CLng(clsDatabaseFunctions.WarrantyGetDataset(strWarranty).Tables(0).Rows(0)("WarrantyID"))
            frmItem.cmbItemWarranty.Value = lngWarrantyID
            ' The combo shows the new warranty's name for its ID, so its list now holds the row
            ' added through the button.
            Assert.Equal(strWarranty, frmItem.cmbItemWarranty.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeadTimeButtonRenamesTheChosenLeadTime()
        ' The lead time is inserted with False as its second argument, and the last assertion
        ' finds it still inactive after the rename.
        clsDatabaseFunctions.LeadTimeInsert("Lead " & m_strTag, False)
        Dim lngLeadTimeID As Long = CLng(clsDatabaseFunctions.LeadTimeGetDataset().Tables(0).Select("LeadTimeDescription = 'Lead " & m_strTag & "'")(0)("LeadTimeID"))
        g_lngItemID = 0
        g_blnCopyItem = False
        Using frmItem As New frmItemAddEdit
            frmItem.Show()
            ' The button edits whichever lead time the combo holds, so it is chosen before the
            ' click.
            frmItem.cmbItemLeadTime.Value = lngLeadTimeID
            RunAnsweringDialogs(Sub() CallHandler(frmItem, "btnItemLeadTime_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    Dim frmLeadTime As frmLeadTimeAddEdit = CType(frmDialog, frmLeadTimeAddEdit)
                    ' The dialog opens on the chosen lead time's current description.
                    Assert.Equal("Lead " & m_strTag, frmLeadTime.txtLeadTimeDescription.Text)
                    frmLeadTime.txtLeadTimeDescription.Text = "Renamed " & m_strTag
                    CallHandler(frmLeadTime, "btnSaveExit_Click", EventArgs.Empty)
                End Sub)
        End Using
        ' The unfiltered list still finds the renamed row by ID, even though the row is inactive.
        Dim drLeadTime As DataRow = clsDatabaseFunctions.LeadTimeGetDataset().Tables(0).Select("LeadTimeID = " & lngLeadTimeID)(0)
        Assert.Equal("Renamed " & m_strTag, CStr(drLeadTime("LeadTimeDescription")))
        ' The rename did not switch the lead time on.
        Assert.False(CBool(clsDatabaseFunctions.LeadTimeGetDatasetByLeadTimeID(lngLeadTimeID).Tables(0).Rows(0)("LeadTimeIsActive")))
    End Sub

    <Fact>
    Public Sub SupplierButtonListsSuppliersAndPutsTheChosenOneInTheCombo()
        g_lngItemID = 0
        g_blnCopyItem = False
        Using frmItem As New frmItemAddEdit
            frmItem.Show()
            RunAnsweringDialogs(Sub() CallHandler(frmItem, "btnItemSupplier_Click", EventArgs.Empty), ,
                Sub(frmDialog)
                    Dim frmSelect As frmCompanyCustomerSelect = CType(frmDialog, frmCompanyCustomerSelect)
                    ' Cell 0 of the picker's grid holds the company ID. Single throws if the
                    ' supplier is missing from the list or listed twice.
                    frmSelect.dg.ActiveRow = frmSelect.dg.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Single(Function(r) CLng(r.Cells(0).Value) = m_lngSupplierID)
                    CallHandler(frmSelect, "UltraExplorerBar1_ItemClick", ItemClick(frmSelect.UltraExplorerBar1, "Select"))
                End Sub)
            ' Select puts the supplier's ID into the combo, and the combo then shows its name.
            Assert.Equal(m_lngSupplierID, CLng(frmItem.cmbItemSupplier.Value))
            Assert.Equal("Supplier " & m_strTag, frmItem.cmbItemSupplier.Text)
        End Using
    End Sub
End Class
