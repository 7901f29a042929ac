' Shows default key/value entries in a grid, filtered by the text box and reloaded on load and on
' search. The explorer bar opens the edit dialog for a new or the selected entry, or deletes the
' selected entry after confirmation. The selected row's ID reaches the dialog through the shared
' g_lngDefaultID, set before the dialog opens. The grid is reloaded after each item click unless
' Update or Delete exits early because no row is active.
Imports ExistcoQuote

Public Class frmDefaultView

    Private Sub frmDefaultView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG(txtDefault.Text)
    End Sub

    Private Sub PopulateDG(ByVal strKey As String)


        ' The filter text is passed unchanged to the database helper, and the grid is filled
        ' through uspGrid rather than bound here.
        Dim ds As DataSet = clsDatabaseFunctions.DefaultGetDataset(strKey)
        uspGrid.Populate(ds)
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        With Me.dg.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

            ' Column 2 holds the ID that Update and Delete read, so it is hidden. Columns 0 and 1
            ' carry the key and value passed to the edit dialog.
            .Bands(0).Columns(2).Hidden = True

            .Bands(0).Columns(0).Header.Caption = "Key"
            .Bands(0).Columns(1).Header.Caption = "Value"

        End With
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        'populate the default key grid
        PopulateDG(txtDefault.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Text
            Case "Insert"
                ' A zero shared ID and empty key and value are what set Insert apart from Update.
                g_lngDefaultID = 0
                Dim frm As New frmDefaultEdit("", "")
                frm.ShowDialog()
                frm.Dispose()
            Case "Update"
                'check that row
                If dg.ActiveRow Is Nothing Then Exit Sub

                Dim tmpID As Object = dg.ActiveRow.Cells(2).Value

                'set the gobal vaiable for default id
                Try
                    ' If the cell value cannot be converted, the catch falls back to 0, the same
                    ' ID that Insert uses.
                    g_lngDefaultID = tmpID
                Catch ex As Exception
                    g_lngDefaultID = 0
                End Try

                Dim frm As New frmDefaultEdit(dg.ActiveRow.Cells(0).Value, dg.ActiveRow.Cells(1).Value)
                frm.ShowDialog()
                frm.Dispose()

            Case "Delete"
                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim x As Object = MsgBox("Are you sure you want to delete " & "Defaults?", MsgBoxStyle.OkCancel, "Deleting Defaults")
                ' Any answer but OK skips the delete, and the grid is still reloaded below.
                Select Case x
                    Case MsgBoxResult.Ok
                        Dim dschk As New xDefaultsDataSet
                        Dim dachk As New xDefaultsDataAdapter
                        Dim tmpID As Object = dg.ActiveRow.Cells(2).Value

                        Try
                            ' The adapter is filled using the row's ID, and only the first
                            ' returned row is deleted.
                            dachk.Fill(dschk, tmpID)
                            ' When no row matches the ID, indexing row 0 throws, the catch reports
                            ' the error and ends the delete, and the grid is still refreshed.
                            dschk.xDefaults(0).Delete()
                            dachk.Update(dschk)
                        Catch x1 As Exception
                            MsgBox("The default could not be deleted: " & x1.Message, MsgBoxStyle.Exclamation, "Deleting Defaults")
                        End Try

                End Select


        End Select

        'refresh the defaults grid
        PopulateDG(txtDefault.Text)

    End Sub


End Class
