' Lists companies in a grid filtered by code, name, type and active flag, and lets the user
' insert, update or soft-delete them from the explorer bar. On load, the active box is ticked and
' the type combo is filled before the first search runs. The Search button and every explorer-bar
' click rerun that same search with the current filter values. Insert and Update hand the company
' to the edit form through the shared g_lngCompanyID, which is set before each dialog opens.
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaQuote

Public Class frmCompanyView

    Private Sub frmCompanyView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.chkIsActive.Checked = True
        PopulateCombo()
        PopulateDG(Me.txtCode.Text, Me.txtName.Text, Me.cmbTypes.Text, Me.chkIsActive.Checked)
    End Sub

    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean)
        Dim ds As DataSet
        ' The dataset is assumed to hold at least one table, and the navigator is shown only when
        ' that table has rows.
        ds = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, strType, blnIsActive, True)
        Me.uspGrid.Populate(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            Me.gridNav.Visible = True
        Else
            Me.gridNav.Visible = False
        End If
        Me.gridNav.MyGrid = Me.dg
        ' Reapplies the column layout after each repopulation; passing Nothing for e works because
        ' the handler never reads it.
        dg_InitializeLayout(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Columns are set by position, so the column order of the search result matters: column 0 is
    ''' the key that Update and Delete read from Cells(0).
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        Me.dg.DisplayLayout.Bands(0).Columns(1).Width = 90
        Me.dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
        Me.dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "ABN"
        Me.dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(5).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Note"
        Me.dg.DisplayLayout.Bands(0).Columns(6).Width = 70
        Me.dg.DisplayLayout.Bands(0).Columns(7).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Website"
        Me.dg.DisplayLayout.Bands(0).Columns(8).Width = 100
    End Sub

    Private Sub PopulateCombo()
        Dim ds As New xCompanyTypesDataSet
        Dim da As New xCompanyTypesDataAdapter
        da.Fill(ds)
        ' The combo displays CompanyTypeName, so cmbTypes.Text, which the search passes as the
        ' type filter, is the name and not CompanyTypeID.
        Me.cmbTypes.DataSource = ds
        Me.cmbTypes.DisplayMember = "CompanyTypeName"
        Me.cmbTypes.ValueMember = "CompanyTypeID"
        Me.cmbTypes.DataBind()
    End Sub

    Private Sub cmbTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTypes.InitializeLayout
        ' Only column 1 stays visible; like the grid, the columns are addressed by position.
        Me.cmbTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbTypes.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Me.cmbTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Type"
        Me.cmbTypes.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(Me.txtCode.Text, Me.txtName.Text, Me.cmbTypes.Text, Me.chkIsActive.Checked)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim result As Object
        Select Case e.Item.Text
            Case "Insert"
                ' Cleared before the dialog so a value left from an earlier Update is not passed
                ' to the edit form.
                g_lngCompanyID = 0
                Dim frmCompany As New frmQuoteCompanyEdit
                frmCompany.ShowDialog()
                frmCompany.Dispose()
                If g_lngCompanyID > 0 Then

                End If
            Case "Update"
                If Me.dg.ActiveRow IsNot Nothing Then
                    result = Me.dg.ActiveRow.Cells(0).Value
                    Try
                        ' A key that cannot convert to Long, such as DBNull, falls back to 0.
                        g_lngCompanyID = CLng(result)
                    Catch ex As Exception
                        g_lngCompanyID = 0
                    End Try
                    Dim frmCompany As New frmQuoteCompanyEdit
                    frmCompany.ShowDialog()
                    frmCompany.Dispose()
                Else
                    MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If
            Case "Delete"
                If Me.dg.ActiveRow IsNot Nothing Then
                    result = MsgBox("Are you sure you want to delete user?", MsgBoxStyle.OkCancel, "Deleting")
                    Select Case result
                        Case MsgBoxResult.Ok
                            Dim ds As New xCompaniesDataSet
                            Dim da As New xCompaniesDataAdapter
                            ' The delete is soft: it loads the single row by its key, clears
                            ' CompanyIsActive and saves; with the active filter ticked, the row
                            ' drops out of the refresh that follows.
                            result = Me.dg.ActiveRow.Cells(0).Value
                            Try
                                da.Fill(ds, result)
                                ' If no row comes back, Item(0) throws, and the message below
                                ' reports it.
                                ds.xCompanies.Item(0).CompanyIsActive = False
                                da.Update(ds)
                            Catch ex As Exception
                                MsgBox("The company could not be deleted: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting")
                            End Try
                    End Select
                End If
        End Select
        ' The grid refreshes after every explorer-bar click, including a cancelled delete or an
        ' item not handled above.
        PopulateDG(Me.txtCode.Text, Me.txtName.Text, Me.cmbTypes.Text, Me.chkIsActive.Checked)
    End Sub


End Class
