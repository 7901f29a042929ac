' A department picker form whose grid is loaded unfiltered on open through PopulateDG. The
' explorer bar then lets the user choose the active row, add a department, or exit. The chosen ID
' leaves the form through g_lngDepartmentID, which is not declared in this class: Select writes it
' from the hidden first column before closing, and Add sets it to 0 before opening the editor and
' reloading the grid.
Imports Infragistics.Win.UltraWinExplorerBar

Public Class frmDepartmentSelect

    ''' <summary>
    ''' Fetches departments for the two filters and binds them through uspGrid. Errors are shown in
    ''' a message box and not rethrown, so the Load handler's catch never sees them.
    ''' </summary>
    Private Sub PopulateDG(ByVal strDepartmentCode As String, ByVal strDepartmentName As String)
        Dim ds As DataSet = Nothing

        Try
            ds = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode, strDepartmentName)
            uspGrid.Populate(ds)

            'See if we have stuff in our table
            If ds.Tables(0).Rows.Count > 0 Then
                ' The navigation control appears only when at least one row comes back, for
                ' example when a search matches something.
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If

            'Assign the navigation grid to the new grid
            gridNav.MyGrid = dg

        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        Finally
            If ds IsNot Nothing Then
                ds.Dispose()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Column 0 holds the ID that the Select item reads. This layout needs at least three columns,
    ''' one of them named "Department Code".
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3

        'Hide the id column
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        'Size the columns
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 150

        'Give it a user friendly column heading
        dg.DisplayLayout.Bands(0).Columns("Department Code").Header.Caption = "Code"

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PopulateDG(txtName.Text, "")

    End Sub

    Private Sub frmDepartmentSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            PopulateDG("", "")

        Catch ex As Exception
            Call mdlLogging.ExceptionHandler(ex)

        End Try

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim form As frmDepartmentEdit
        Try

            Select Case e.Item.Group.Text
                Case "Department"
                    Select Case e.Item.Text
                        Case "Select"
                            ' With no active row, Select does nothing and shows no message.
                            If dg.ActiveRow Is Nothing Then
                                Exit Sub
                            End If
                            'Get our selected id
                            g_lngDepartmentID = CLng(dg.ActiveRow.Cells(0).Value)

                            'Make sure something is selected
                            If g_lngDepartmentID = 0 Then
                                MessageBox.Show("Select a Department")
                            Else
                                'We've selected a department so shut down
                                Me.Close()
                            End If
                        Case "Add"
                            ' After the dialog closes, the grid is reloaded unfiltered whatever
                            ' the dialog returned.
                            g_lngDepartmentID = 0

                            'Open the department editor form and wait for OK from user, then refresh
                            form = New frmDepartmentEdit
                            form.ShowDialog()
                            form.Dispose()
                            PopulateDG("", "")


                        Case "Exit"
                            Me.Close()

                    End Select

            End Select

        Catch ex As Exception
            ' Exceptions here go to the logging handler rather than a message box.
            ExceptionHandler(ex)

        End Try

    End Sub

End Class
