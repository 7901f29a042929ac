Imports System.ComponentModel
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Maintenance: privileges, departments, salutations, defaults, company types and item types, each
''' added and edited through its edit form and deleted (or hidden) through its list; and the grids'
''' Copy menu.
''' </summary>
<Collection("Database")>
Public Class MaintenanceTests
    ''' <summary>
    ''' A new tag for each test instance keeps the names written here apart from rows of other runs
    ''' and of other tests.
    ''' </summary>
    Private ReadOnly m_strTag As String = Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New(ByVal objServer As clsTestServer)
    End Sub

    ''' <summary>The ID of the row whose column strColumn holds strValue, or 0.</summary>
    Private Shared Function IdOf(ByVal strTable As String, ByVal strIDColumn As String, ByVal strColumn As String, ByVal strValue As String) As Long
        ' Only the value is passed as a parameter. Table and column names are joined into the
        ' text, so callers pass fixed names.
        Dim dsRow As DataSet = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, "SELECT " & strIDColumn & " FROM " & strTable & " WHERE " & strColumn & " = @Value", New SqlClient.SqlParameter("@Value", strValue))
        ' With several matches, the first row returned gives the ID, so the callers keep the
        ' values unique with the tag.
        Return If(dsRow.Tables(0).Rows.Count = 0, 0L, CLng(dsRow.Tables(0).Rows(0)(0)))
    End Function

    ''' <summary>Saves an edit form through its Save/Exit button; returns the messages it showed.</summary>
    Private Shared Function Save(ByVal frmEdit As Form, ByVal objFill As Action) As List(Of String)
        ' The form is shown first so that its Load has already run when objFill sets the fields
        ' that are then saved.
        frmEdit.Show()
        objFill()
        Return RunAnsweringDialogs(Sub() CallHandler(frmEdit, "btnSaveExit_Click", EventArgs.Empty))
    End Function

    ''' <summary>Activates the list row with this ID and clicks the list's explorer-bar item.</summary>
    Private Shared Function ClickOnRow(ByVal frmView As Form, ByVal dg As UltraGrid, ByVal uebBar As UltraExplorerBar, ByVal strIDColumn As String, ByVal lngID As Long, ByVal strItem As String, ByVal enmAnswer As DialogResult, Optional ByVal objOnDialog As Action(Of Form) = Nothing) As List(Of String)
        ' The grid must hold the row exactly once. For the filtered lists, a search that includes
        ' it has to run before this call.
        dg.ActiveRow = dg.Rows.Cast(Of UltraGridRow)().Single(Function(r) CLng(r.Cells(strIDColumn).Value) = lngID)
        Dim objItem As UltraExplorerBarItem = uebBar.Groups(0).Items.Cast(Of UltraExplorerBarItem)().Single(Function(i) i.Text = strItem)
        ' enmAnswer answers the confirmation the item raises. objOnDialog handles a form the item
        ' opens.
        Return RunAnsweringDialogs(Sub() CallHandler(frmView, "UltraExplorerBar1_ItemClick", New ItemEventArgs(objItem)), enmAnswer, objOnDialog)
    End Function

    <Fact>
    Public Sub PrivilegeIsAddedEditedAndDeleted()
        Dim strName As String = "Priv " & m_strTag
        ' ID 0 makes the edit form add a new privilege.
        g_lngPrivilegeID = 0
        Using frmEdit As New frmPrivilegeEdit
            Save(frmEdit, Sub()
                              frmEdit.txtPrivilegeLevel.Text = "7"
                              frmEdit.txtPrivilegeDescription.Text = strName
                          End Sub)
            ' A successful save leaves DialogResult OK.
            Assert.Equal(DialogResult.OK, frmEdit.DialogResult)
        End Using
        ' The new row's ID is read back by description and set, so the next form opens that
        ' privilege.
        g_lngPrivilegeID = IdOf("xPrivileges", "PrivilegeID", "PrivilegeDescription", strName)
        Using frmEdit As New frmPrivilegeEdit
            Save(frmEdit, Sub()
                              ' The edit form shows the stored level as the text "7".
                              Assert.Equal("7", frmEdit.txtPrivilegeLevel.Text)
                              frmEdit.txtPrivilegeLevel.Text = "8"
                          End Sub)
        End Using
        ' The stored level is now 8.
        Assert.Equal(8, CInt(clsDatabaseFunctions.PrivilegeGetDatasetByLevelByDesc(0, strName).Tables(0).Rows(0)("PrivilegeLevel")))

        Using frmView As New frmPrivilegeView
            frmView.Show()
            frmView.txtDescription.Text = strName
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            ' The delete is confirmed with OK, and the refreshed list no longer shows the
            ' description.
            ClickOnRow(frmView, frmView.dg, frmView.UltraExplorerBar1, "PrivilegeID", g_lngPrivilegeID, "Delete", DialogResult.OK)
            Assert.Equal(0, frmView.dg.Rows.Cast(Of UltraGridRow)().Count(Function(r) CStr(r.Cells("PrivilegeDescription").Value) = strName))
        End Using
        ' 0 means the row is gone from the table, not just left out of the list.
        Assert.Equal(0L, IdOf("xPrivileges", "PrivilegeID", "PrivilegeDescription", strName))
    End Sub

    <Fact>
    Public Sub DepartmentIsAddedEditedListedByItsFilterAndDeleted()
        ' ID 0 opens the form for a new department.
        g_lngDepartmentID = 0
        Using frmEdit As New frmDepartmentEdit
            Save(frmEdit, Sub()
                              frmEdit.txtDepartmentCode.Text = "D" & m_strTag
                              frmEdit.txtDepartmentName.Text = "Dept " & m_strTag
                          End Sub)
        End Using
        g_lngDepartmentID = IdOf("xDepartment", "DepartmentID", "DepartmentCode", "D" & m_strTag)
        Using frmEdit As New frmDepartmentEdit
            ' Only the name changes, so the code "D" plus the tag keeps identifying the row.
            Save(frmEdit, Sub() frmEdit.txtDepartmentName.Text = "Stores " & m_strTag)
        End Using

        Using frmView As New frmDepartmentView
            frmView.Show()
            frmView.txtDepartmentName.Text = "Stores " & m_strTag
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            ' Single means the filter on the new name lists this department alone.
            Assert.Equal("D" & m_strTag, CStr(frmView.dg.Rows.Cast(Of UltraGridRow)().Single().Cells("DepartmentCode").Value))
            ClickOnRow(frmView, frmView.dg, frmView.UltraExplorerBar1, "DepartmentID", g_lngDepartmentID, "Delete", DialogResult.OK)
            ' After the delete, the filtered list is refreshed and is empty.
            Assert.Equal(0, frmView.dg.Rows.Count)
        End Using
        Assert.Equal(0L, IdOf("xDepartment", "DepartmentID", "DepartmentCode", "D" & m_strTag))
    End Sub

    <Fact>
    Public Sub SalutationIsAddedEditedAndDeleted()
        g_lngSalutationID = 0
        Using frmEdit As New frmSalutationEdit
            Save(frmEdit, Sub() frmEdit.txtSalutation.Text = "Sal" & m_strTag)
        End Using
        ' The ID is read back by name so the next form edits this salutation.
        g_lngSalutationID = IdOf("xSalutation", "SalutationID", "SalutationName", "Sal" & m_strTag)
        Using frmEdit As New frmSalutationEdit
            Save(frmEdit, Sub() frmEdit.txtSalutation.Text = "Dame" & m_strTag)
        End Using
        ' The renamed salutation has the same ID, so the second save updated the row instead of
        ' adding one.
        Assert.Equal(g_lngSalutationID, IdOf("xSalutation", "SalutationID", "SalutationName", "Dame" & m_strTag))

        Using frmView As New frmSalutationView
            frmView.Show()
            ' No search is run. The list as it opens must already hold the new salutation, or
            ' ClickOnRow throws.
            ClickOnRow(frmView, frmView.dg, frmView.UltraExplorerBar1, "SalutationID", g_lngSalutationID, "Delete", DialogResult.OK)
        End Using
        Assert.Equal(0L, IdOf("xSalutation", "SalutationID", "SalutationName", "Dame" & m_strTag))
    End Sub

    ''' <summary>The list must show the defaults (its grid is joined to the selection keeper) for a
    ''' row to be edited or deleted from it.</summary>
    <Fact>
    Public Sub DefaultIsAddedEditedFromTheListAndDeleted()
        Dim strKey As String = "Key" & m_strTag
        g_lngDefaultID = 0
        ' Empty key and value strings with g_lngDefaultID 0 open the form for a new default.
        Using frmEdit As New frmDefaultEdit("", "")
            Save(frmEdit, Sub()
                              frmEdit.txtDefaultKey.Text = strKey
                              frmEdit.txtDefaultValue.Text = "VIC"
                          End Sub)
            Assert.Equal(DialogResult.OK, frmEdit.DialogResult)
        End Using
        Dim lngID As Long = IdOf("xDefaults", "DefaultID", "DefaultKey", strKey)

        ' Update opens the edit form on the selected row's key and value.
        Dim strShown As String = ""
        Using frmView As New frmDefaultView
            frmView.Show()
            frmView.txtDefault.Text = strKey
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            ' Update opens frmDefaultEdit on the selected row. The lambda records what it shows,
            ' changes the value and saves it.
            ClickOnRow(frmView, frmView.dg, frmView.UltraExplorerBar1, "DefaultID", lngID, "Update", DialogResult.OK,
                Sub(frmDialog)
                    Dim frmEdit As frmDefaultEdit = CType(frmDialog, frmDefaultEdit)
                    strShown = frmEdit.txtDefaultKey.Text & "=" & frmEdit.txtDefaultValue.Text
                    frmEdit.txtDefaultValue.Text = "NSW"
                    CallHandler(frmEdit, "btnSaveExit_Click", EventArgs.Empty)
                End Sub)
            ' Update has left the selected row's ID in g_lngDefaultID.
            Assert.Equal(lngID, g_lngDefaultID)
        End Using
        ' The form opened with the stored key and value, joined as key=VIC.
        Assert.Equal(strKey & "=VIC", strShown)
        Assert.Equal("NSW", CStr(clsDatabaseFunctions.DefaultGetDataset(strKey).Tables(0).Rows(0)("DefaultValue")))

        Using frmView As New frmDefaultView
            frmView.Show()
            ' A fresh, unsearched list must show the default so its row can be activated for
            ' Delete.
            ClickOnRow(frmView, frmView.dg, frmView.UltraExplorerBar1, "DefaultID", lngID, "Delete", DialogResult.OK)
        End Using
        Assert.Equal(0L, IdOf("xDefaults", "DefaultID", "DefaultKey", strKey))
    End Sub

    ''' <summary>Deleting a company type only hides it: the row stays for the companies using it.</summary>
    <Fact>
    Public Sub CompanyTypeIsAddedEditedAndHidden()
        ' ID 0 opens the form for a new company type.
        g_lngCompanyTypeID = 0
        Using frmEdit As New frmCompanyTypeEdit
            Save(frmEdit, Sub() frmEdit.txtCompanyType.Text = "Type" & m_strTag)
        End Using
        g_lngCompanyTypeID = IdOf("xCompanyTypes", "CompanyTypeID", "CompanyTypeName", "Type" & m_strTag)
        Using frmEdit As New frmCompanyTypeEdit
            Save(frmEdit, Sub() frmEdit.txtCompanyType.Text = "Reseller" & m_strTag)
        End Using

        Using frmView As New frmCompanyTypeView
            frmView.Show()
            ClickOnRow(frmView, frmView.dg, frmView.UltraExplorerBar1, "CompanyTypeID", g_lngCompanyTypeID, "Delete", DialogResult.OK)
            ' The list leaves the hidden type out once it is deleted.
            Assert.DoesNotContain(frmView.dg.Rows.Cast(Of UltraGridRow)(), Function(r) CLng(r.Cells("CompanyTypeID").Value) = g_lngCompanyTypeID)
        End Using
        ' The row is still in the table under its ID with the new name.
        Assert.Equal(g_lngCompanyTypeID, IdOf("xCompanyTypes", "CompanyTypeID", "CompanyTypeName", "Reseller" & m_strTag))
        ' With True, the lookup leaves the hidden type out.
        Assert.Equal(0, clsDatabaseFunctions.CompanyTypeGetDataset("Reseller" & m_strTag, True).Tables(0).Rows.Count)
    End Sub

    ''' <summary>Save/Exit closes the item type form once saved; Delete removes the row.</summary>
    <Fact>
    Public Sub ItemTypeIsAddedEditedAndDeleted()
        g_lngItemTypeID = 0
        Using frmEdit As New frmItemTypeEdit
            Save(frmEdit, Sub() frmEdit.txtItemTypeName.Text = "IType" & m_strTag)
            Assert.Equal(DialogResult.OK, frmEdit.DialogResult)
        End Using
        ' Item types are stored in qItemType, and the new type's ID is read back from there.
        g_lngItemTypeID = IdOf("qItemType", "ItemTypeID", "ItemTypeName", "IType" & m_strTag)
        Using frmEdit As New frmItemTypeEdit
            Save(frmEdit, Sub() frmEdit.txtItemTypeName.Text = "Licence" & m_strTag)
            Assert.Equal(DialogResult.OK, frmEdit.DialogResult)
        End Using

        Using frmView As New frmItemTypeView
            frmView.Show()
            ' The item type list's delete prompt is answered Yes, where the other lists take OK.
            ClickOnRow(frmView, frmView.dg, frmView.UltraExplorerBar1, "ItemTypeID", g_lngItemTypeID, "Delete", DialogResult.Yes)
        End Using
        Assert.Equal(0L, IdOf("qItemType", "ItemTypeID", "ItemTypeName", "Licence" & m_strTag))
    End Sub

    ''' <summary>Each edit form refuses an empty name and a name another row has, with its own
    ''' message, writes nothing and stays open.</summary>
    <Fact>
    Public Sub EditFormsRefuseAnEmptyOrDuplicateNameAndWriteNothing()
        ' One row per table gives each form a name to collide with. Every name carries the tag.
        clsDatabaseFunctions.PrivilegeInsert(3, "P" & m_strTag)
        clsDatabaseFunctions.DepartmentInsert("C" & m_strTag, "N" & m_strTag)
        clsDatabaseFunctions.SalutationInsert("S" & m_strTag)
        clsDatabaseFunctions.DefaultInsert("K" & m_strTag, "")
        clsDatabaseFunctions.CompanyTypeInsert("T" & m_strTag, True)
        clsDatabaseFunctions.ItemTypeInsert("I" & m_strTag)
        ' The total row count of the six tables is taken before the refused saves. It must be the
        ' same afterwards.
        Dim strCount As String = "SELECT (SELECT COUNT(*) FROM xPrivileges) + (SELECT COUNT(*) FROM xDepartment) + (SELECT COUNT(*) FROM xSalutation) + (SELECT COUNT(*) FROM xDefaults) + (SELECT COUNT(*) FROM xCompanyTypes) + (SELECT COUNT(*) FROM qItemType)"
        Dim intRows As Integer = CInt(SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strCount).Tables(0).Rows(0)(0))
        ' All six IDs are 0, so every form checks a new entry against the existing rows.
        g_lngPrivilegeID = 0 : g_lngDepartmentID = 0 : g_lngSalutationID = 0 : g_lngDefaultID = 0 : g_lngCompanyTypeID = 0 : g_lngItemTypeID = 0

        ' Each key builds a fresh form for each attempt. The loop matches entries to the three
        ' arrays by position, so they are listed in the same order.
        Dim dicForms As New Dictionary(Of Func(Of Form), Action(Of Form, String)) From {
            {Function() New frmPrivilegeEdit, Sub(f, s)
                                                   ' An empty name also blanks the level, so the empty
                                                   ' case gets the level message. The duplicate case
                                                   ' uses level 3, the same as the seeded row.
                                                   CType(f, frmPrivilegeEdit).txtPrivilegeLevel.Text = If(s = "", "", "3")
                                                   CType(f, frmPrivilegeEdit).txtPrivilegeDescription.Text = s
                                               End Sub},
            {Function() New frmDepartmentEdit, Sub(f, s)
                                                    CType(f, frmDepartmentEdit).txtDepartmentCode.Text = s
                                                    ' The department name always differs from the seeded
                                                    ' one. Only the code repeats, which is why the
                                                    ' message speaks of a code.
                                                    CType(f, frmDepartmentEdit).txtDepartmentName.Text = "Other " & m_strTag
                                                End Sub},
            {Function() New frmSalutationEdit, Sub(f, s) CType(f, frmSalutationEdit).txtSalutation.Text = s},
            {Function() New frmDefaultEdit("", ""), Sub(f, s) CType(f, frmDefaultEdit).txtDefaultKey.Text = s},
            {Function() New frmCompanyTypeEdit, Sub(f, s) CType(f, frmCompanyTypeEdit).txtCompanyType.Text = s},
            {Function() New frmItemTypeEdit, Sub(f, s) CType(f, frmItemTypeEdit).txtItemTypeName.Text = s}}
        ' The default key is given as lower-case "k" against the seeded "K", so the key check must
        ' ignore case to report it.
        Dim strDuplicates() As String = {"P", "C", "S", "k", "T", "I"}
        Dim strEmpty() As String = {"Please enter a privilege level.", "Please enter a department code.", "Please enter a salutation.", "Please enter a key.", "Please enter a company type.", "Please enter a type name."}
        Dim strDuplicate() As String = {"An entry with this name already exists.", "An entry with this code already exists.", "An entry with this name already exists.", "An entry with this key already exists.", "An entry with this name already exists.", "An entry with this name already exists."}

        Dim intForm As Integer = 0
        For Each kvpForm As KeyValuePair(Of Func(Of Form), Action(Of Form, String)) In dicForms
            ' Each form is tried twice: once with an empty name and once with the seeded prefix
            ' plus the tag.
            For Each strName As String In {"", strDuplicates(intForm) & m_strTag}
                Using frmEdit As Form = kvpForm.Key.Invoke()
                    Dim lstMessages As List(Of String) = Save(frmEdit, Sub() kvpForm.Value.Invoke(frmEdit, strName))
                    ' Exactly one message is shown, and it is the one for that form and that case.
                    Assert.Equal({If(strName = "", strEmpty(intForm), strDuplicate(intForm))}, lstMessages)
                    ' None means the form did not close with a result and is still open.
                    Assert.Equal(DialogResult.None, frmEdit.DialogResult)
                End Using
            Next
            intForm += 1
        Next
        Assert.Equal(intRows, CInt(SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strCount).Tables(0).Rows(0)(0)))
    End Sub

    ''' <summary>The grid's Copy menu puts the selected rows, under the visible column captions,
    ''' on the clipboard; with no row selected the menu does not open.</summary>
    <Fact>
    Public Sub CopyMenuPutsTheSelectedRowsOnTheClipboard()
        ' Two salutations share the tag, so the search on the tag lists exactly these two.
        clsDatabaseFunctions.SalutationInsert("A" & m_strTag)
        clsDatabaseFunctions.SalutationInsert("B" & m_strTag)
        Using frmView As New frmSalutationView
            frmView.Show()
            frmView.txtSalutation.Text = m_strTag
            CallHandler(frmView, "btnSearch_Click", EventArgs.Empty)
            ' Clearing the active row leaves nothing active and nothing selected, so the Copy
            ' menu's Opening is cancelled.
            frmView.dg.ActiveRow = Nothing
            Dim objOpening As New CancelEventArgs()
            ' The menu's handlers belong to the grid control uspGrid, not to the form.
            CallHandler(frmView.uspGrid, "cmsCopy_Opening", objOpening)
            Assert.True(objOpening.Cancel)

            For Each urRow As UltraGridRow In frmView.dg.Rows
                ' Once every listed row is selected, Opening is no longer cancelled.
                urRow.Selected = True
            Next
            objOpening = New CancelEventArgs()
            CallHandler(frmView.uspGrid, "cmsCopy_Opening", objOpening)
            Assert.False(objOpening.Cancel)
            CallHandler(frmView.uspGrid, "mnuCopy_Click", EventArgs.Empty)
        End Using
        ' The text is split on CR and LF with empty parts dropped. That leaves the header caption
        ' and then one line per selected row.
        Assert.Equal({"SalutationName", "A" & m_strTag, "B" & m_strTag}, Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
    End Sub
End Class
