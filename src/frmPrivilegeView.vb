' Lists privileges filtered by the level and description typed into the text boxes, and lets the
' user insert, update or delete them from an explorer bar. PopulateDG fetches the dataset, binds
' it through uspGrid, shows the navigator only when rows came back, and hooks the navigator to dg.
' Insert and Update pass the target ID to frmPrivilegeEdit through the shared g_lngPrivilegeID
' before showing it modally. Delete loads the chosen row by ID and removes it through the typed
' adapter.
#Region "Imports"
Imports System.Data
Imports System.Data.SqlClient
Imports ValtatiaQuoteBusinessFramework.ConnectionTools
Imports ValtatiaQuote
Imports Infragistics.Win.UltraWinGrid
#End Region

Public Class frmPrivilegeView

#Region " Control Events "

#Region " Form Load "

    Private Sub frmPrivilegeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The first load uses whatever the filter boxes already hold.
        PopulateDG(clsGeneralMethods.ConvertToInteger(txtLevel.Text), txtDescription.Text)

    End Sub

#End Region

#Region " Populate DG "

    Private Sub PopulateDG(ByVal intLevel As Integer, ByVal strDesc As String)

        Dim ds As DataSet = Nothing

        'fill grid with privileges
        ds = clsDatabaseFunctions.PrivilegeGetDatasetByLevelByDesc(intLevel, strDesc)
        uspGrid.Populate(ds)

        ' The navigator shows only when the first table returned any rows.
        If ds.Tables(0).Rows.Count > 0 Then
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If

        ' Reassigned on every refresh so the navigator keeps pointing at dg.
        gridNav.MyGrid = dg

    End Sub

#End Region

#Region " Initialise Layout Grid "

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
    Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3

        ' Column 0 holds the ID that Update and Delete read from Cells(0), so it is hidden rather
        ' than removed.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns.Item("PrivilegeLevel").Header.Caption = "Level"
        dg.DisplayLayout.Bands(0).Columns.Item("PrivilegeDescription").Header.Caption = "Description"

    End Sub

#End Region

#Region " Explorer Bar - Grid "

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Text

            Case "Insert"

                ' Zero is the ID handed to the edit form for a new record, unlike Update, which
                ' passes the row's ID.
                g_lngPrivilegeID = 0

                Dim frmInsert As New frmPrivilegeEdit

                frmInsert.ShowDialog()
                frmInsert.Dispose()

            Case "Update"

                If dg.ActiveRow Is Nothing Then
                    Exit Sub
                End If

                Dim intID As Object = dg.ActiveRow.Cells(0).Value

                Try

                    g_lngPrivilegeID = CLng(intID)

                Catch ex As Exception
                    ' A value that cannot convert, such as a null cell, falls back to 0, the same
                    ' ID Insert uses.
                    g_lngPrivilegeID = 0
                End Try

                Dim frmUpdate As New frmPrivilegeEdit

                frmUpdate.ShowDialog()
                frmUpdate.Dispose()


            Case "Delete"

                If dg.ActiveRow Is Nothing Then
                    Exit Sub
                End If

                Dim lngSelection As Object

                lngSelection = MsgBox("Are you sure you want to delete Privileges?", vbOKCancel, "Deleting Privileges")

                ' Only OK proceeds; Cancel skips the delete but still refreshes the grid below.
                Select Case lngSelection

                    Case MsgBoxResult.Ok

                        Dim ds As New ValtatiaQuote.xPrivilegesDataSet
                        Dim da As New ValtatiaQuote.xPrivilegesDataAdapter
                        Dim intID As Object = dg.ActiveRow.Cells(0).Value

                        Try

                            da.Fill(ds, intID)

                            ' If Fill returned no row, indexing 0 throws and the catch reports it.
                            ds.xPrivileges(0).Delete()

                            da.Update(ds)

                        Catch ex As Exception

                            MsgBox("The privilege could not be deleted: " & ex.Message, vbOKOnly, "Deleting Privileges")

                        End Try

                End Select

        End Select

        ' ShowDialog blocks, so this refresh runs after the edit form closes and shows its
        ' changes; the Exit Sub paths skip it.
        PopulateDG(clsGeneralMethods.ConvertToInteger(txtLevel.Text), txtDescription.Text)

    End Sub

#End Region

#Region " Search Click "

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(clsGeneralMethods.ConvertToInteger(txtLevel.Text), txtDescription.Text)

    End Sub

#End Region

#End Region

End Class
