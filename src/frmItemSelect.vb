' A search dialog that lists items matching the code, description and supplier filters in a grid,
' and returns the chosen item through the shared globals g_lngItemID and g_blnCopyItem. On load it
' reads the GST setting, fills the supplier combo, then runs a first search with the current
' filter values. The Search button reruns the same search, and so does every return from the modal
' frmItemAddEdit dialog. Explorer-bar commands set both globals before closing this form or
' opening that dialog, so callers read them after this form closes.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Data.SqlClient
Imports System.Data

Public Class frmItemSelect
    Dim dblTaxPercentage As Double

    Private Sub frmItemSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim strTaxPercentage As String = clsDatabaseFunctions.ConfigurationGetValue("GST")
            If strTaxPercentage IsNot Nothing Then
                ' TryParse writes 0 into dblTaxPercentage when the text is not a number, so a bad
                ' setting gives a zero percentage instead of an error.
                System.Double.TryParse(strTaxPercentage, dblTaxPercentage)
            End If
            ' The combo is filled before the first search because PopulateDG is passed the combo's
            ' text.
            PopulateItemSupplier()

            PopulateDG(Me.txtItemCode.Text, Me.txtItemDescription.Text, Me.cmbItemSupplier.Text)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub PopulateItemSupplier()
        Dim DS As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)
        Me.cmbItemSupplier.DataSource = DS
        ' Searches pass cmbItemSupplier.Text, which shows CompanyName, so the supplier filter uses
        ' the name rather than CompanyID.
        Me.cmbItemSupplier.ValueMember = "CompanyID"
        Me.cmbItemSupplier.DisplayMember = "CompanyName"
        Me.cmbItemSupplier.DataBind()
    End Sub

    Private Sub cmbItemSupplier_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbItemSupplier.InitializeLayout
        ' Columns are addressed by position, so this assumes at least nine columns in a fixed
        ' order, with the one captioned Supplier at index 2. A different order would show the
        ' wrong field, and fewer columns would throw.
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Supplier"
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(5).Hidden = True
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(6).Hidden = True
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(7).Hidden = True
        Me.cmbItemSupplier.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub
    Private Sub PopulateDG(ByVal strItemCode As String, ByVal strItemDescription As String, ByVal strSupplier As String)
        Dim dsDataSet As DataSet = Nothing
        Try
            ' DoEvents lets the wait cursor paint before the blocking query runs, and the Finally
            ' block restores the cursor even when the query fails.
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            dsDataSet = clsDatabaseFunctions.ItemGetDataset(strItemCode, strItemDescription, strSupplier)
            uspGrid.Populate(dsDataSet)
            gridNav.MyGrid = dg
        Catch ex As Exception
            ExceptionHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        '*****************************************************************************
        'Purpose    : Initialize Layout for the dg
        '*****************************************************************************
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Columns are looked up by name, so a renamed column in the item dataset throws here.
        ' ItemID is hidden but is still read by position as cell 0 in uebItems_ItemClick.
        Me.dg.DisplayLayout.Bands(0).Columns("ItemID").Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns("ItemCode").Header.Caption = "Code"
        Me.dg.DisplayLayout.Bands(0).Columns("ItemCode").Width = 120
        Me.dg.DisplayLayout.Bands(0).Columns("ItemDescription").Header.Caption = "Description"
        Me.dg.DisplayLayout.Bands(0).Columns("ItemDescription").Width = 300
        Me.dg.DisplayLayout.Bands(0).Columns("ItemPrice").Header.Caption = "Price"
        Me.dg.DisplayLayout.Bands(0).Columns("ItemPrice").Format = "c"
        Me.dg.DisplayLayout.Bands(0).Columns("ItemPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dg.DisplayLayout.Bands(0).Columns("ItemNote").Header.Caption = "Note"
        Me.dg.DisplayLayout.Bands(0).Columns("ItemNote").Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns("ItemIsActive").Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns("LeadTimeDescription").Header.Caption = "Lead Time"
        Me.dg.DisplayLayout.Bands(0).Columns("WarrantyDescription").Header.Caption = "Warranty"
        Me.dg.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Supplier"
        Me.dg.DisplayLayout.Bands(0).Columns("ItemIsTaxable").Hidden = True
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(Me.txtItemCode.Text, Me.txtItemDescription.Text, Me.cmbItemSupplier.Text)
    End Sub

    Private Sub uebItems_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs) Handles uebItems.ItemClick

        ' Commands are matched on group and item caption text, so renaming a caption in the
        ' explorer bar leaves its command doing nothing.
        Select Case e.Item.Group.Text

            Case "Item"

                Select Case e.Item.Text

                    Case "Select"
                        ' With no active row nothing happens. A row whose first cell converts to 0
                        ' shows a prompt and keeps the form open, and any other ID closes the form
                        ' with that ID in g_lngItemID.
                        If Me.dg.ActiveRow IsNot Nothing Then
                            g_blnCopyItem = False
                            g_lngItemID = CType(dg.ActiveRow.Cells(0).Value, Long)
                            If g_lngItemID = 0 Then
                                MessageBox.Show("Select an Item")
                            Else
                                Me.Close()
                            End If
                        End If
                    Case "New"
                        ' The dialog opens with g_lngItemID at 0 and g_blnCopyItem False, and the
                        ' grid refreshes afterwards with the current filters.
                        g_blnCopyItem = False
                        g_lngItemID = 0

                        Dim frmItem As New frmItemAddEdit
                        frmItem.ShowDialog()
                        frmItem.Dispose()
                        PopulateDG(Me.txtItemCode.Text, Me.txtItemDescription.Text, Me.cmbItemSupplier.Text)

                    Case "Copy"
                        If Me.dg.ActiveRow IsNot Nothing Then
                            ' Copy differs from Edit only in setting g_blnCopyItem to True. Both
                            ' pass the active row's ID and refresh the grid once the dialog
                            ' closes.
                            g_blnCopyItem = True
                            g_lngItemID = CType(dg.ActiveRow.Cells(0).Value, Long)
                            Dim frmItem As New frmItemAddEdit
                            frmItem.ShowDialog()
                            frmItem.Dispose()
                            PopulateDG(Me.txtItemCode.Text, Me.txtItemDescription.Text, Me.cmbItemSupplier.Text)
                        End If
                    Case "Edit"
                        If Me.dg.ActiveRow IsNot Nothing Then
                            g_blnCopyItem = False
                            g_lngItemID = CType(dg.ActiveRow.Cells(0).Value, Long)
                            Dim frmItem As New frmItemAddEdit
                            frmItem.ShowDialog()
                            frmItem.Dispose()
                            PopulateDG(Me.txtItemCode.Text, Me.txtItemDescription.Text, Me.cmbItemSupplier.Text)
                        End If
                    Case "Exit"

                        ' Exit closes with g_lngItemID at 0. Closing the form any other way leaves
                        ' whatever value the last command set.
                        g_lngItemID = 0
                        Me.Close()

                    Case "Delete"
                End Select
        End Select
    End Sub
End Class
