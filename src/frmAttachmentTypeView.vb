' Lists attachment types in a grid, filtered by a description, and lets the user insert, update or
' delete one from an explorer bar. Every path that finishes ends in PopulateDG, which reloads the
' grid with the current search text. Insert and update pass the chosen ID to the edit form through
' the shared g_lngAttachmentTypeID, so it must be set before the dialog opens.
Imports Infragistics.Win.UltraWinExplorerBar
Imports ValtatiaQuote

Public Class frmAttachmentTypeView

    Private Sub PopulateDG(ByVal strTypeDescription As String)

        Dim ds As DataSet

        ds = clsDatabaseFunctions.AttachmentTypeGetDataset(strTypeDescription)
        uspGrid.Populate(ds)

        ' The navigator is linked to the grid and shown only when rows came back. If the dataset
        ' is Nothing, the navigator keeps whatever visibility it had.
        If ds Is Nothing = False Then
            If ds.Tables(0).Rows.Count > 0 Then
                gridNav.MyGrid = dg
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If
        End If
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

    End Sub

    Private Sub frmAttachmentTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateDG("")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtType.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim fTypeEdit As frmAttachmentTypeEdit
        Dim oVal As Object
        Dim oResult As Object

        Select Case e.Item.Text

            Case "Insert"
                ' Insert passes ID 0. Update falls back to the same 0 when the first cell cannot
                ' convert to Long.
                g_lngAttachmentTypeID = 0
                fTypeEdit = New frmAttachmentTypeEdit
                fTypeEdit.ShowDialog()
                fTypeEdit.Dispose()

            Case "Update"
                If dg.ActiveRow Is Nothing = True Then
                    Exit Sub
                End If

                ' Update and Delete both take the first grid column as the attachment type ID.
                oVal = dg.ActiveRow.Cells(0).Value
                Try
                    g_lngAttachmentTypeID = CLng(oVal)
                Catch ex As Exception
                    g_lngAttachmentTypeID = 0
                End Try

                fTypeEdit = New frmAttachmentTypeEdit
                fTypeEdit.ShowDialog()
                fTypeEdit.Dispose()

            Case "Delete"
                If dg.ActiveRow Is Nothing = True Then
                    Exit Sub
                End If

                oResult = MsgBox("Are you sure you want to delete Attachment Type?", MsgBoxStyle.OkCancel, "Deleting Attachment Type")
                Select Case oResult
                    Case MsgBoxResult.Ok
                        Dim ds As New xAttachmentTypeDataSet
                        Dim tsa As New xAttachmentTypeDataAdapter
                        oVal = dg.ActiveRow.Cells(0).Value
                        Try
                            ' If no row matches the ID, xAttachmentType(0) throws, and the Catch
                            ' reports it. Delete only marks the row, and tsa.Update writes the
                            ' deletion.
                            tsa.Fill(ds, oVal)
                            ds.xAttachmentType(0).Delete()
                            tsa.Update(ds)
                        Catch ex1 As Exception
                            MsgBox("Attachment Type could not be deleted: " & ex1.Message, MsgBoxStyle.Exclamation, "Deleting Attachment Type")
                        End Try
                End Select

        End Select
        ' This runs after any item, even after Cancel, and keeps the typed filter. The Exit Sub
        ' paths skip it.
        PopulateDG(txtType.Text)

    End Sub
End Class
