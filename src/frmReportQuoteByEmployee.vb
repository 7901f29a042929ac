''' <summary>
''' Gathers a date range and an optional employee, then opens a report viewer for the quote report.
''' On load, the start date is set one week back and the employee combo is filled from the contact
''' data, with a leading "Select All Employees" row whose ContactID is 0. Clicking Open writes the
''' report file name, date bounds and employee first name into shared globals before showing the
''' viewer modally.
''' </summary>
Public Class frmReportQuoteByEmployee

    Private Sub frmReportQuoteByEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtPkStartDate.Value = Today.AddDays(-7)
        PopulateEmployees()
    End Sub

    Private Sub PopulateEmployees()
        Dim objEmpDS As DataSet = Nothing
        Dim objNewRow As DataRow = Nothing
        objEmpDS = clsDatabaseFunctions.GetEmployeeContact()
        If objEmpDS IsNot Nothing Then
            ' The placeholder row is added and the combo bound only when the first table has rows,
            ' so with no contacts the combo stays unbound.
            If objEmpDS.Tables(0).Rows.Count > 0 Then
                objNewRow = objEmpDS.Tables(0).NewRow
                objNewRow.Item("UserContactID") = 0
                objNewRow.Item("ContactID") = CInt(0)
                objNewRow.Item("ContactFirstName") = "Select All Employees"
                objNewRow.Item("ContactLastName") = " "
                ' InsertAt 0 puts the placeholder first, and its ContactID of 0 is what the Open
                ' handler tests to mean all employees.
                objEmpDS.Tables(0).Rows.InsertAt(objNewRow, 0)
                Me.cmbEmployee.DataSource = objEmpDS
                Me.cmbEmployee.ValueMember = "ContactID"
                Me.cmbEmployee.DisplayMember = "ContactFirstName"
                Me.cmbEmployee.DataBind()
            End If
        End If
    End Sub

    Private Sub cmbEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Me.cmbEmployee.DisplayLayout.Bands(0).Columns("ContactID").Hidden = True
        Me.cmbEmployee.DisplayLayout.Bands(0).Columns("UserContactID").Hidden = True
        Me.cmbEmployee.DisplayLayout.Bands(0).Columns("ContactLastName").Header.Caption = "Last Name"
        Me.cmbEmployee.DisplayLayout.Bands(0).Columns("ContactFirstName").Header.Caption = "First Name"
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Text
                Case "Open"
                    g_strReportFileName = "rptQuoteByEmployee.rpt"
                    ' The start is pinned to midnight and the end to 23:59:59, so the whole end
                    ' day falls inside the range.
                    g_dStartDate = Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00")
                    g_dEndDate = Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59")
                    ' A value of 0 is the placeholder row, so an empty first name stands for all
                    ' employees, while any other choice passes the displayed first name.
                    If cmbEmployee.Value = 0 Then
                        g_strEmployeeFirstName = ""
                    Else
                        g_strEmployeeFirstName = cmbEmployee.Text
                    End If

                    Dim frmReport As New frmCrystalReportViewer
                    frmReport.ShowDialog()
                    ' ShowDialog blocks until the viewer closes, so the form is disposed only
                    ' after the user is done with it.
                    frmReport.Dispose()
            End Select
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
End Class
