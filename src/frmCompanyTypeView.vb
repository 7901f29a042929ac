''' <summary>
''' Lists company types in a grid, filtered by the text typed in txtType, and drives adding, editing
''' and deleting them from the explorer bar. The chosen record is handed to frmCompanyTypeEdit
''' through the shared g_lngCompanyTypeID: 0 for Insert, or the active row's first cell for Update.
''' Delete does not remove the record; it loads it, sets CompanyTypeShow to False and saves it.
''' After each explorer bar action the grid is reloaded with the current filter.
''' </summary>
Public Class frmCompanyTypeView
    Private Sub frmCompanyTypeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads with an empty type filter and the show flag set to True.
        PopulateDG("", True)
    End Sub
    Private Sub PopulateDG(ByVal strType As String, ByVal boolShow As Boolean)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.CompanyTypeGetDataset(strType, boolShow)
        uspGrid.Populate(ds)
        ' The navigator is shown and bound to dg only when the first table has rows.
        If ds.Tables(0).Rows.Count > 0 Then
            gridNav.Visible = True
            gridNav.MyGrid = dg
        Else
            gridNav.Visible = False
        End If

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        With dg
            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2
            ' Hidden column 0 is the row's ID, which Update and Delete read through Cells(0).
            .DisplayLayout.Bands(0).Columns(0).Hidden = True
            .DisplayLayout.Bands(0).Columns("CompanyTypeName").Header.Caption = "Type"
        End With
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtType.Text, True)
    End Sub


    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                g_lngCompanyTypeID = 0
                Dim frmEdit As New frmCompanyTypeEdit
                frmEdit.ShowDialog()
                frmEdit.Dispose()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Sub

                Dim iD = dg.ActiveRow.Cells(0).Value
                Try
                    ' A value that CLng cannot convert falls back to 0, the same ID Insert uses.
                    g_lngCompanyTypeID = CLng(iD)
                Catch ex As Exception
                    g_lngCompanyTypeID = 0
                End Try
                Dim frmEdit As New frmCompanyTypeEdit
                frmEdit.ShowDialog()
                frmEdit.Dispose()
            Case "Delete"
                If dg.ActiveRow Is Nothing Then Exit Sub

                Dim msg = MsgBox("Are you sure you want to delete Company Type?", MsgBoxStyle.OkCancel, "Deleting Company Type")
                Select Case msg
                    Case MsgBoxResult.Ok
                        Dim ds As New ValtatiaQuote.xCompanyTypesDataSet
                        Dim da As New ValtatiaQuote.xCompanyTypesDataAdapter
                        Dim iD = dg.ActiveRow.Cells(0).Value
                        Try
                            da.Fill(ds, iD)
                            ds.xCompanyTypes(0).CompanyTypeShow = False
                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox("Company Type could not be deleted." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Deleting Company Type")
                        End Try


                End Select

        End Select
        ' Skipped when Update or Delete exits early because no row is active.
        PopulateDG(txtType.Text, True)
    End Sub


End Class
