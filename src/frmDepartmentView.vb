' Lists departments in a grid filtered by code and name, and starts insert, update and delete
' actions from an explorer bar. PopulateDG is the single refresh path: load, search and every
' explorer bar click go through it. The edit form learns which department to open from the shared
' g_lngDepartmentID, which must be set before ShowDialog; Insert sets it to zero.
Imports ValtatiaQuoteBusinessFramework
Imports ValtatiaQuote

Partial Public Class frmDepartmentView

    Private Sub frmDepartmentView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On first load, empty code and name are passed; which rows come back is decided by
        ' DepartmentGetDataset.
        PopulateDG("", "")
    End Sub
    Private Sub PopulateDG(ByVal strDepartmentCode As String, ByVal strDepartmentName As String)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode, strDepartmentName)
        uspGrid.Populate(ds)
        ' The navigator is attached to the grid and shown only when the first table has rows; an
        ' empty result hides it.
        If ds.Tables(0).Rows.Count > 0 Then
            gridNav.MyGrid = dg
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If
    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 holds the ID that Update and Delete read by index, so it is hidden but must
        ' stay first.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns("DepartmentCode").Header.Caption = "Code"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtDepartmentCode.Text, txtDepartmentName.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Text
            Case "Insert"

                g_lngDepartmentID = 0
                Dim frm As New frmDepartmentEdit
                frm.ShowDialog()
                frm.Dispose()

            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim ID As New Object
                ID = dg.ActiveRow.Cells(0).Value
                Try
                    ' If the cell value cannot be converted to Long, the ID falls back to zero,
                    ' the same value Insert uses.
                    g_lngDepartmentID = CLng(ID)
                Catch ex As Exception
                    g_lngDepartmentID = 0
                End Try

                Dim frm As New frmDepartmentEdit
                frm.ShowDialog()
                frm.Dispose()

            Case "Delete"
                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim ans As New Object
                ans = MsgBox("Are you sure you want to delete Department?", MsgBoxStyle.OkCancel, "Deleting Department")
                Select Case ans
                    Case MsgBoxResult.Ok
                        Dim xDepartmentDataSet As New xDepartmentDataSet
                        Dim xDepartmentDataAdapter As New xDepartmentDataAdapter
                        Dim ID As New Object
                        ID = dg.ActiveRow.Cells(0).Value
                        Try
                            ' Fill loads the department for this ID; row 0 is then marked deleted
                            ' and Update writes the deletion. If no row came back, indexing row 0
                            ' throws and the message box reports it.
                            xDepartmentDataAdapter.Fill(xDepartmentDataSet, ID)
                            xDepartmentDataSet.xDepartment(0).Delete()
                            xDepartmentDataAdapter.Update(xDepartmentDataSet)
                        Catch ex As Exception
                            MsgBox("Department could not be deleted: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting Department")
                        End Try
                End Select


        End Select
        ' Runs after every item, including a cancelled delete or unmatched item text, using the
        ' current search box values; the early Exit Sub paths skip it.
        PopulateDG(txtDepartmentCode.Text, txtDepartmentName.Text)
    End Sub
End Class
