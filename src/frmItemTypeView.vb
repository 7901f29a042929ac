''' <summary>
''' Lists item types in a grid and lets the user add, edit or delete them. The grid is filled on
''' load and refilled after each explorer-bar action. Insert and edit open a modal edit form and
''' pass it the chosen ID through the shared g_lngItemTypeID, which is set just before ShowDialog.
''' Delete loads the one row for an ID, marks it deleted and saves through the adapter.
''' </summary>
Public Class frmItemTypeView

    Dim m_frmParent As Form

    Private Sub PopulateDG()
        Dim ds As DataSet = clsDatabaseFunctions.ItemTypeGetDataset()
        uspGrid.Populate(ds)
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        EditItemType(e.Row.Cells("ItemTypeID").Value)
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 is hidden, yet Update and Delete read Cells(0) as the item type ID.
        Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns("ItemTypeName").Header.Caption = "Item Type"
    End Sub

    Private Sub frmDepartmentView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strItemKey As String = e.Item.Text
        ' Branches match the item's displayed text, so renaming a caption changes which action
        ' runs.
        Select Case strItemKey
            Case "Insert"
                InsertItemType()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Sub
                EditItemType(dg.ActiveRow.Cells(0).Value)
            Case "Delete"
                If dg.ActiveRow Is Nothing Then Exit Sub
                If MsgBox("Are you sure you want to delete this item type?" + vbCrLf + _
                    "This operation cannot be undone.", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Deleting Percentage") = MsgBoxResult.Yes Then
                    DeleteItemType(dg.ActiveRow.Cells(0).Value)
                End If
        End Select
        ' Exit Sub above skips this refresh when no row is active.
        PopulateDG()
    End Sub

    Private Sub InsertItemType()
        Dim frm As New frmItemTypeEdit()
        ' Zero here, versus a real ID in EditItemType, is the only difference between the insert
        ' and edit paths.
        g_lngItemTypeID = 0
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub EditItemType(ByVal lngItemTypeID As Long)
        Dim frm As New frmItemTypeEdit()
        g_lngItemTypeID = lngItemTypeID
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub DeleteItemType(ByVal lngItemTypeID As Long)
        Dim tadapt As ValtatiaQuote.qItemTypeDataAdapter
        Dim ds As New ValtatiaQuote.qItemTypeDataSet
        tadapt = New ValtatiaQuote.qItemTypeDataAdapter

        tadapt.Fill(ds, lngItemTypeID)
        ' Index 0 assumes Fill returned the row for this ID.
        ds.qItemType(0).Delete()
        tadapt.Update(ds)
    End Sub

End Class
