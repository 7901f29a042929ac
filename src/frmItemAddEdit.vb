''' <summary>
''' Adds, edits or copies one item record. On load it fills four lookup combos from the database. If
''' the shared g_lngItemID is non-zero, it then copies that item's row into the controls. When
''' g_blnCopyItem is set, the item's fields are loaded but saving inserts a new row instead of
''' updating. Saving checks the item code against the database and closes the form only after a
''' successful ItemInsert or ItemUpdate. Side buttons open other dialogs and rebind the matching
''' combo afterwards, passing selections through shared globals (g_lngLeadTimeID, g_strCoType,
''' g_lngCompanyID).
''' </summary>
Public Class frmItemAddEdit

    Private Sub frmItemAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos must be bound before PopulateForm runs, so its Value assignments have list
        ' rows to match.
        PopulateComboBoxes()
        PopulateForm(g_lngItemID)
    End Sub

    Private Sub PopulateComboBoxes()
        PopulateLeadTime()
        PopulateItemSupplier()
        PopulateWarranty()
        PopulateItemType()
    End Sub

    Private Sub PopulateForm(ByVal intItemID As Long)
        ' A Long compared with Nothing tests for 0, so an ID of 0 means a new item and every
        ' control keeps its default.
        If intItemID = Nothing Then
            Exit Sub
        End If

        Dim dsItem As DataSet
        Try
            ' If the query returns no rows, Rows(0) throws and the handler below reports it,
            ' leaving the form partly filled.
            dsItem = clsDatabaseFunctions.ItemGetDatasetByItemID(intItemID)
            'jika bukan copy item baru Item Code terisi, jika copy item baru maka kosong
            If Not g_blnCopyItem Then
                txtItemCode.Text = dsItem.Tables(0).Rows(0).Item("ItemCode")
            End If


            'lanjutannya
            txtItemNote.Text = dsItem.Tables(0).Rows(0).Item("ItemNote")
            txtItemDescription.Text = dsItem.Tables(0).Rows(0).Item("ItemDescription")
            ' The price is shown rounded to two decimals, e.g. 12.3456 becomes 12.35.
            txtItemPrice.Text = Math.Round(dsItem.Tables(0).Rows(0).Item("ItemPrice"), 2)
            cmbItemLeadTime.Value = dsItem.Tables(0).Rows(0).Item("LeadTimeID")
            cmbItemSupplier.Value = dsItem.Tables(0).Rows(0).Item("CompanyID")
            cmbItemWarranty.Value = dsItem.Tables(0).Rows(0).Item("WarrantyID")
            cmbItemType.Value = dsItem.Tables(0).Rows(0).Item("ItemTypeID")
            chkItemActive.Checked = dsItem.Tables(0).Rows(0).Item("ItemIsActive")
            chkIsTaxable.Checked = dsItem.Tables(0).Rows(0).Item("ItemIsTaxable")
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub PopulateLeadTime()
        Dim dsLeadTime As DataSet
        dsLeadTime = clsDatabaseFunctions.LeadTimeGetDataset()
        cmbItemLeadTime.DataSource = dsLeadTime
        cmbItemLeadTime.ValueMember = "LeadTimeID"
        cmbItemLeadTime.DisplayMember = "LeadTimeDescription"
        cmbItemLeadTime.DataBind()
    End Sub

    Private Sub cmbItemLeadTime_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        ' Hides the first bound column and captions the second one in the drop-down list.
        cmbItemLeadTime.DisplayLayout.Bands.Item(0).Columns(0).Hidden = True
        cmbItemLeadTime.DisplayLayout.Bands.Item(0).Columns(1).Header.Caption = "Lead Time"
    End Sub

    Private Sub PopulateItemSupplier()
        Dim dsItemSupplier As DataSet
        ' Only companies matching the "Supplier" filter are offered, the same type
        ' btnItemSupplier_Click sets before its dialog.
        dsItemSupplier = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)
        cmbItemSupplier.DataSource = dsItemSupplier
        cmbItemSupplier.ValueMember = "CompanyID"
        cmbItemSupplier.DisplayMember = "CompanyName"
        cmbItemSupplier.DataBind()
    End Sub

    Private Sub PopulateWarranty()
        Dim dsWarranty As DataSet
        dsWarranty = clsDatabaseFunctions.WarrantyGetDataset("")
        cmbItemWarranty.DataSource = dsWarranty
        cmbItemWarranty.ValueMember = "WarrantyID"
        cmbItemWarranty.DisplayMember = "WarrantyDescription"
        cmbItemWarranty.DataBind()
    End Sub

    Private Sub PopulateItemType()
        Dim dsItemType As DataSet
        dsItemType = clsDatabaseFunctions.ItemTypeGetDataset()
        cmbItemType.DataSource = dsItemType
        cmbItemType.ValueMember = "ItemTypeID"
        cmbItemType.DisplayMember = "ItemTypeName"
        cmbItemType.DataBind()
    End Sub

    Private Sub btnWarranty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarranty.Click
        Dim frmWarranty As New frmWarrantyAddEdit
        frmWarranty.ShowDialog()
        ' Rebinding after the dialog closes makes warranties added there selectable at once.
        PopulateWarranty()
    End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs)
        Try
            Select Case e.Item.Group.Text
                Case "Item"
                    Select Case e.Item.Text
                        Case "Save"
                            ' Both a new item (ID 0) and a copy are inserted, so a copy never
                            ' overwrites its source row.
                            If g_lngItemID = Nothing Or g_blnCopyItem Then
                                ' Convert.ToDecimal throws on non-numeric price text, and the
                                ' catch below keeps the form open.
                                clsDatabaseFunctions.ItemInsert(txtItemCode.Text, cmbItemType.Value, Convert.ToDecimal(txtItemPrice.Text), txtItemDescription.Text, cmbItemLeadTime.Value, txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemActive.Checked)
                            Else
                                clsDatabaseFunctions.ItemUpdate(g_lngItemID, txtItemCode.Text, cmbItemType.Value, txtItemPrice.Text, txtItemDescription.Text, cmbItemLeadTime.Value, txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemActive.Checked)
                            End If
                            ' Close runs only after the insert or update returns without throwing.
                            Me.Close()
                        Case "Exit"
                            Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub btnItemLeadTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemLeadTime.Click
        ' Passes the current lead-time selection to the lead-time dialog through the shared
        ' variable.
        g_lngLeadTimeID = cmbItemLeadTime.Value
        Dim frmLeadTime As New frmLeadTimeAddEdit
        frmLeadTime.ShowDialog()
        PopulateLeadTime()
    End Sub

    Private Sub btnItemSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemSupplier.Click
        g_strCoType = "Supplier"
        ' g_strCoType must be set before this dialog is built, and the current supplier ID is
        ' passed to its constructor.
        Dim frmCompanyCustomerSelect As New frmCompanyCustomerSelect(cmbItemSupplier.Value)
        frmCompanyCustomerSelect.ShowDialog()
        PopulateItemSupplier()
        ' A company ID of 0 means nothing was chosen, so the combo keeps whatever value it holds
        ' after rebinding.
        If g_lngCompanyID <> Nothing Then
            cmbItemSupplier.Value = g_lngCompanyID
        End If
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dsItem As DataSet
        Const MyMessage As String = "Item Code has already in the database, please use a different Item Code."

        ' Both new items and copies are inserted. Only this path checks the code for duplicates;
        ' an update checks it against every other item.
        Try
            If g_lngItemID = Nothing Or g_blnCopyItem Then
                dsItem = clsDatabaseFunctions.ItemGetDatasetByItemCode(txtItemCode.Text)

                ' Any existing row with this code blocks the insert. Copies start with a blank
                ' code, so the user must enter a new one.
                If dsItem.Tables(0).Rows.Count > 0 Then 'EXISTS Item Number in DB
                    ' The form stays open so the code can be corrected and saved again.
                    MsgBox(MyMessage)
                Else
                    clsDatabaseFunctions.ItemInsert(txtItemCode.Text, cmbItemType.Value, Convert.ToDecimal(txtItemPrice.Text), txtItemDescription.Text, cmbItemLeadTime.Value, txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemActive.Checked)
                    Me.Close()
                End If
            Else
                dsItem = clsDatabaseFunctions.ItemGetDatasetByItemCode(txtItemCode.Text)
                ' The item's own row is filtered out, so keeping an unchanged code is allowed. For
                ' example, when editing item 5 with code A1, a lone row with ItemID 5 gives 0
                ' matches and the update runs, while another item 9 with code A1 gives 1 match and
                ' blocks it.
                If dsItem.Tables(0).Select("ItemID <> " & g_lngItemID).Length > 0 Then
                    MsgBox(MyMessage)
                Else
                    clsDatabaseFunctions.ItemUpdate(g_lngItemID, txtItemCode.Text, cmbItemType.Value, txtItemPrice.Text, txtItemDescription.Text, cmbItemLeadTime.Value, txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemActive.Checked)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes without saving, and any edits are discarded.
        Me.Close()
    End Sub
End Class
