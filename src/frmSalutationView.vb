''' <summary>
''' Lists salutations in grid dg, filtered by the search text, and lets the user insert, update or
''' delete one from an explorer bar. The edit dialog gets its record only through the shared
''' g_lngSalutationID, set before the dialog opens, with 0 for a new record. After every explorer
''' bar click the grid reloads with the current search text, so changes show at once.
''' </summary>
Public Class frmSalutationView

    Private Sub frmSalutationView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loads with an empty filter; the search button later passes the typed text.
        PopulateDG("")
    End Sub

    Private Sub PopulateDG(ByVal strSalutation As String)
        Dim SalutationDs As System.Data.DataSet = clsDatabaseFunctions.SalutationGetDataset(strSalutation)
        uspGrid.Populate(SalutationDs)
        ' The navigator is bound to dg and shown only when the first table has rows; an empty
        ' result hides it.
        If SalutationDs.Tables(0).Rows.Count > 0 Then
            gridNav.MyGrid = dg
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' Column 0 holds the record ID that Update and Delete read, so it stays first while
        ' hidden.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtSalutation.Text)
    End Sub
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim Key As String = e.Item.Text
        Select Case Key
            Case "Insert"
                g_lngSalutationID = 0
                Dim frmSaluationEdit As New frmSalutationEdit()
                frmSaluationEdit.ShowDialog()
                frmSaluationEdit.Dispose()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim lngID As Object = dg.ActiveRow.Cells(0).Value
                Try
                    ' An ID that cannot convert to Long falls back to 0, so the dialog opens as it
                    ' does for Insert.
                    g_lngSalutationID = CType(lngID, Long)
                Catch ex As Exception
                    g_lngSalutationID = 0
                End Try

                Dim frmSaluationEdit As New frmSalutationEdit()
                frmSaluationEdit.ShowDialog()
                frmSaluationEdit.Dispose()

            Case "Delete"
                Dim lngID As Object
                Dim strResponse As Object
                strResponse = MsgBox("Are you sure you want to delete user?", MsgBoxStyle.OkCancel, "Deleting User")
                Select Case strResponse
                    Case MsgBoxResult.Ok
                        Dim SaluationDs As New ValtatiaQuote.xSalutationDataSet
                        Dim SaluationDa As New ValtatiaQuote.xSalutationDataAdapter


                        ' Exit Select here leaves only the inner Select, so the grid still reloads
                        ' below.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        lngID = dg.ActiveRow.Cells(0).Value
                        Try
                            ' The adapter fills the one row with this ID, Delete marks it, and
                            ' Update writes the removal. Any exception, such as an empty table,
                            ' shows its message instead.
                            SaluationDa.Fill(SaluationDs, lngID)
                            SaluationDs.xSalutation(0).Delete()
                            SaluationDa.Update(SaluationDs)
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting User")

                        End Try
                End Select

        End Select

        PopulateDG(txtSalutation.Text)

    End Sub

End Class
