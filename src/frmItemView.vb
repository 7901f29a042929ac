' Lets the user search items by code, description and supplier text, lists the matches in a
' read-only grid, and passes a chosen item back through the shared globals g_lngItemID and
' g_blnCopyItem. On load it reads the "GST" configuration value, runs a first search and then
' fills the supplier combo. The explorer bar commands set those globals and then either close the
' form (Select, Cancel) or open frmItemAddEdit modally (New, Copy, Edit). After the editor closes,
' the grid is reloaded with the current filter text so that changes show up.
Imports ValtatiaQuoteBusinessFramework

Public Class frmItemView

    ''' <summary>
    ''' Tax rate taken from the "GST" configuration value; it stays 0 when that value is missing or
    ''' is not a number.
    ''' </summary>
    Dim dblTaxPercentage As Double

    Private Sub frmItemView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim strTaxPercentage As String = clsDatabaseFunctions.ConfigurationGetValue("GST")
            If Not strTaxPercentage Is Nothing Then
                ' The TryParse result is ignored; on failure TryParse writes 0 into
                ' dblTaxPercentage, so no error is raised for a bad value.
                Double.TryParse(strTaxPercentage, dblTaxPercentage)
            End If

            ' This first search runs before PopulateItemSupplier binds the combo, so the supplier
            ' filter is whatever text the combo holds before any supplier list exists.
            PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

        ' Sits outside the Try, so the supplier list is still loaded when the configuration read
        ' or the first search fails.
        PopulateItemSupplier()
    End Sub
    Private Sub PopulateItemSupplier()
        Dim ds As DataSet

        ds = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)
        ' The combo displays CompanyName and holds CompanyID as its value, but every search call
        ' passes the displayed Text, not this value.
        cmbItemSupplier.DataSource = ds
        cmbItemSupplier.ValueMember = "CompanyID"
        cmbItemSupplier.DisplayMember = "CompanyName"
        cmbItemSupplier.DataBind()
    End Sub
    ''' <summary>
    ''' Columns are hidden by position, and every one except index 2 is hidden, so the layout
    ''' depends on the column order that CompanyGetDataset returns; a result with fewer than nine
    ''' columns would throw here.
    ''' </summary>
    Private Sub cmbItemSupplier_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbItemSupplier.InitializeLayout
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Supplier"
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(3).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(4).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(5).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(6).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(7).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    ''' <summary>
    ''' The filters are passed as raw text. The grid navigator is shown only when the first table
    ''' has rows, and it is pointed at dg again after every load.
    ''' </summary>
    Private Sub PopulateDG(ByVal strItemCode As String, ByVal strItemDescription As String, ByVal strSupplier As String)
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.ItemGetDataset(strItemCode, strItemDescription, strSupplier)

            uspGrid.Populate(ds)

            If ds.Tables(0).Rows.Count > 0 Then
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If

            gridNav.MyGrid = dg
        Catch ex As Exception
            ' Errors are shown in a message box prefixed "PopulateDG:" rather than raised, so
            ' callers such as the Load handler never see them.
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Columns are looked up by name, so each named column must exist in the ItemGetDataset result
    ''' or this handler throws. Every visible column is set to row-select and no-edit, which makes
    ''' the grid a read-only picker.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("ItemID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns.Item("ItemCode").Header.Caption = "Code"
        dg.DisplayLayout.Bands(0).Columns.Item("ItemCode").Width = 120
        dg.DisplayLayout.Bands(0).Columns.Item("ItemCode").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("ItemCode").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns.Item("ItemDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns.Item("ItemDescription").Width = 300
        dg.DisplayLayout.Bands(0).Columns.Item("ItemDescription").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("ItemDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns.Item("ItemTypeName").Header.Caption = "Item Type"
        dg.DisplayLayout.Bands(0).Columns.Item("ItemTypeName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("ItemTypeName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns.Item("ItemPrice").Header.Caption = "Price"
        ' The "c" format renders the price as currency in the current culture, for example 12.5 as
        ' a currency amount with two decimals.
        dg.DisplayLayout.Bands(0).Columns.Item("ItemPrice").Format = "c"
        dg.DisplayLayout.Bands(0).Columns.Item("ItemPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dg.DisplayLayout.Bands(0).Columns.Item("ItemPrice").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("ItemPrice").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns.Item("ItemNote").Header.Caption = "Note"
        dg.DisplayLayout.Bands(0).Columns.Item("ItemNote").Width = 100
        dg.DisplayLayout.Bands(0).Columns.Item("ItemNote").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("ItemNote").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns.Item("ItemIsActive").Hidden = True
        dg.DisplayLayout.Bands(0).Columns.Item("LeadTimeDescription").Header.Caption = "Lead Time"
        dg.DisplayLayout.Bands(0).Columns.Item("LeadTimeDescription").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("LeadTimeDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns.Item("WarrantyDescription").Header.Caption = "Warranty"
        dg.DisplayLayout.Bands(0).Columns.Item("WarrantyDescription").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("WarrantyDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns.Item("CompanyName").Header.Caption = "Supplier"
        dg.DisplayLayout.Bands(0).Columns.Item("CompanyName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        dg.DisplayLayout.Bands(0).Columns.Item("CompanyName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns.Item("ItemIsTaxable").Hidden = True
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
    End Sub

    Private Sub uebItem_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebItem.ItemClick
        ' Commands are matched on the literal group and item captions, so renaming an explorer bar
        ' entry silently disables its branch.
        Dim strExplorerGroup As String = e.Item.Group.Text
        Dim strExplorerItem As String = e.Item.Text

        If strExplorerGroup = "Item" Then
            If strExplorerItem = "Select" Then
                If Not dg.ActiveRow Is Nothing Then
                    g_blnCopyItem = False
                    ' Reads the ID by position and takes the first cell as ItemID, even though the
                    ' layout handler addresses ItemID by name.
                    g_lngItemID = dg.ActiveRow.Cells(0).Value
                    ' An ID of 0 counts as no selection, so the form stays open and the caller
                    ' receives no item.
                    If g_lngItemID = 0 Then
                        MessageBox.Show("Select an Item")
                    Else
                        Me.Close()
                    End If
                End If
            ElseIf strExplorerItem = "New" Then
                g_blnCopyItem = False
                ' New clears the ID and the copy flag. Copy passes the active row's ID with the
                ' flag True, and Edit passes it with the flag False. These globals are set before
                ' ShowDialog because they are all this form hands to frmItemAddEdit.
                g_lngItemID = 0
                Dim fm As New frmItemAddEdit
                fm.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here before the grid is refreshed.
                fm.Dispose()
                PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
            ElseIf strExplorerItem = "Copy" Then
                If Not dg.ActiveRow Is Nothing Then
                    g_blnCopyItem = True
                    g_lngItemID = dg.ActiveRow.Cells(0).Value
                    Dim fm As New frmItemAddEdit
                    fm.ShowDialog()
                    fm.Dispose()
                    PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                End If

            ElseIf strExplorerItem = "Edit" Then
                If Not dg.ActiveRow Is Nothing Then
                    g_blnCopyItem = False
                    g_lngItemID = dg.ActiveRow.Cells(0).Value
                    Dim fm As New frmItemAddEdit
                    fm.ShowDialog()
                    fm.Dispose()
                    PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                End If
            ElseIf strExplorerItem = "Cancel" Then
                ' Cancel resets the ID to 0 so that the caller sees no item chosen after the form
                ' closes.
                g_lngItemID = 0
                Me.Close()
            ElseIf strExplorerItem = "Delete" Then

            End If
        End If
    End Sub

End Class
