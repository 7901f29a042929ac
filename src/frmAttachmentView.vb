''' <summary>
''' Shows the attachments for the foreign ID held in ApplicationVariables and lets the user insert,
''' update or delete them from an explorer bar. Insert and Update open a modal edit form and pass
''' the selected row's ID through the shared g_lngAttachmentTypeID. Delete asks for confirmation,
''' then fills a typed adapter by ID, removes the row and writes it back. The grid is reloaded after
''' each handled item.
''' </summary>
Public Class frmAttachmentView

    Private Sub PopulateDG(ByVal intID As Integer)

        Dim dsDataSet As DataSet

        dsDataSet = clsDatabaseFunctions.AttachmentGetDataset(intID)
        uspGrid.Populate(dsDataSet)

        ' The navigator only appears when the first table has rows; if the dataset is Nothing, its
        ' visibility is left unchanged.
        If dsDataSet IsNot Nothing Then
            If dsDataSet.Tables(0).Rows.Count > 0 Then
                gridNav.MyGrid = dg
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If
        End If

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

    End Sub

    Private Sub frmAttachmentView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CInt raises an overflow if the stored ID is outside Integer range.
        PopulateDG(CInt(ApplicationVariables.g_lngAttachmentForiegnID))

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(CInt(ApplicationVariables.g_lngAttachmentForiegnID))

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim ourItem As String
        ourItem = e.Item.Text
        Select Case ourItem
            Case "Insert"
                ' Insert clears the shared ID, so an ID left over from an earlier Update does not
                ' reach the edit form.
                ApplicationVariables.g_lngAttachmentTypeID = Nothing
                Dim frmAttachEdit As frmAttachmentEdit
                frmAttachEdit = New frmAttachmentEdit
                frmAttachEdit.ShowDialog()
                frmAttachEdit.Dispose()
            Case "Update"
                ' Exiting here also skips the grid refresh at the end.
                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim id As Object

                id = dg.ActiveRow.Cells(0).Value
                ' If the first cell is not convertible to Long, the shared ID is reset instead.
                Try
                    ApplicationVariables.g_lngAttachmentTypeID = CLng(id)
                Catch ex As Exception
                    ApplicationVariables.g_lngAttachmentTypeID = Nothing
                End Try

                Dim frmAttachEdit As frmAttachmentEdit
                frmAttachEdit = New frmAttachmentEdit
                frmAttachEdit.ShowDialog()
                frmAttachEdit.Dispose()
            Case "Delete"
                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim result As Object
                result = MsgBox("Are you sure you want to delete Attachment?", MsgBoxStyle.OkCancel, "Deleting Attachment")
                ' Cancel deletes nothing, but the grid is still refreshed.
                Select Case result
                    Case MsgBoxResult.Ok
                        'Return rows from DB, delete and update
                        Dim dsAttachment As New ValtatiaQuote.xAttachmentDataSet
                        Dim ta As New ValtatiaQuote.xAttachmentDataAdapter

                        Dim lngID As Object
                        lngID = dg.ActiveRow.Cells(0).Value
                        Try
                            ta.Fill(dsAttachment, lngID)
                            ' If no row matches the ID, indexing row 0 throws and the error
                            ' message is shown.
                            CType(dsAttachment.xAttachment(0), DataRow).Delete()
                            ta.Update(CType(dsAttachment, DataSet))
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting Attachment")
                        End Try
                End Select
        End Select
        PopulateDG(CInt(ApplicationVariables.g_lngAttachmentForiegnID))

    End Sub

End Class
