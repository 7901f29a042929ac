' Lists users in a grid filtered by name, privilege and active flag, and lets the user insert,
' update or delete users from an explorer bar. On load the privilege combo is bound, the active
' box is ticked and the grid is filled with empty name and privilege filters. Search reruns the
' same query with the current filter values. Insert and Update pass the chosen user ID to
' frmUserEdit through the shared g_lngUserID before showing it modally, and the grid is refilled
' afterwards.
Imports ValtatiaQuote

Public Class frmUsersView

#Region "Methods"

    Private Sub PopulateDG(ByVal strUserName As String, _
                           ByVal strPrivilege As String, _
                           ByVal blnIsActive As Boolean)

        ' The three filter values go to UsersGetDataset unchanged, so an empty string is passed
        ' through as-is rather than skipped here.
        Dim dst As DataSet = clsDatabaseFunctions.UsersGetDataset(strUserName,
                                                                  strPrivilege,
                                                                  blnIsActive)

        uspGrid.Populate(dst)
        ' gridNav is pointed at dg again after each fill.
        gridNav.MyGrid = dg
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 is hidden but is still read by Update and Delete as the user's ID.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Width = 100
    End Sub

    Private Sub PopulateCombo()
        Dim ds As New xPrivilegesDataSet
        Dim da As New xPrivilegesDataAdapter

        da.Fill(ds)

        Me.cmbPrivileges.DataSource = ds
        Me.cmbPrivileges.DisplayMember = "PrivilegeDescription"
        Me.cmbPrivileges.DataBind()
    End Sub

    Private Sub cmbPrivileges_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Me.cmbPrivileges.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbPrivileges.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cmbPrivileges.DisplayLayout.Bands(0).Columns(2).Width = 250
    End Sub

#End Region

#Region "Form Event Handlers"

    Private Sub frmUsersView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCombo()
        ' The box is ticked before the first fill, so that fill passes True as the active filter,
        ' matching what the form shows.
        Me.chkIsActive.Checked = True
        PopulateDG("", "", Me.chkIsActive.Checked)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(Me.txtUserName.Text, Me.cmbPrivileges.Text, Me.chkIsActive.Checked)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                ' Insert always opens the editor with ID 0, while Update sets the selected row's
                ' ID.
                g_lngUserID = 0
                Dim frmNew As New frmUserEdit
                frmNew.ShowDialog()
                frmNew.Dispose()
            Case "Update"
                If Me.dg.ActiveRow Is Nothing Then Exit Sub
                Dim intID As Object = Me.dg.ActiveRow.Cells(0).Value
                Try
                    ' If the cell value cannot convert to Long, for example DBNull, the ID falls
                    ' back to 0, the same value Insert uses.
                    g_lngUserID = CLng(intID)
                Catch ex As Exception
                    g_lngUserID = 0
                End Try
                Dim frmEdit As New frmUserEdit
                frmEdit.ShowDialog()
                frmEdit.Dispose()
            Case "Delete"
                If Me.dg.ActiveRow Is Nothing Then Exit Sub
                Dim answer As Object = MsgBox("Are you sure you want to delete user?", MsgBoxStyle.OkCancel, "Deleting User")
                ' Only Ok deletes; Cancel falls through to the refill below.
                Select Case answer
                    Case MsgBoxResult.Ok
                        Dim ds As New xUsersDataSet
                        Dim da As New xUsersDataAdapter
                        Dim intDelID As Object = Me.dg.ActiveRow.Cells(0).Value
                        Try
                            ' Filling by ID loads the matching row. If no row matches, xUsers(0)
                            ' throws, and the Catch below reports it.
                            da.Fill(ds, intDelID)
                            ds.xUsers(0).Delete()
                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox("The user could not be deleted: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting User")
                        End Try
                End Select
        End Select

        ' Runs after every item, except when Update or Delete exit early because no row is active.
        PopulateDG(Me.txtUserName.Text, Me.cmbPrivileges.Text, Me.chkIsActive.Checked)
    End Sub

#End Region

End Class
