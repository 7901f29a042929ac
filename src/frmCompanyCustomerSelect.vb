' Lets the user search companies by code and name, pick one as the customer, or add and edit
' companies. PopulateDG fills the grid, and the load handler then highlights the company whose ID
' was passed to the constructor. The chosen ID leaves the form through the shared g_lngCompanyID
' rather than a return value. The Add and Edit actions set that same global before opening
' frmQuoteCompanyEdit, then refill the grid afterwards.
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaQuoteBusinessFramework

Public Class frmCompanyCustomerSelect


    ''' <summary>
    ''' Company ID to highlight when the form opens. It is matched against the first column of each
    ''' row.
    ''' </summary>
    Private m_intSelectCompanyID As Integer = 0

    Public Sub New(ByVal intSelectedCompany As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        m_intSelectCompanyID = intSelectedCompany

    End Sub

    Private Sub frmCompanyCustomerSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The grid must be filled first, because SelectCompany reads its rows from the grid's
            ' data source.
            PopulateDG(txtCode.Text, txtName.Text)
            SelectCompany(CInt(g_lngCompanyID))

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String)
        Dim dsCompany As New DataSet

        Try

            ' Both filters come from the search boxes, so on load and after Edit the current
            ' filter text is kept.
            dsCompany = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, g_strCoType, True, True)
            uspGrid.Populate(dsCompany)
            ' If the dataset is Nothing, the navigator's visibility is left as it was. A dataset
            ' with no tables throws here and is passed to ExceptionHandler.
            If Not dsCompany Is Nothing Then
                If dsCompany.Tables(0).Rows.Count > 0 Then
                    gridNav.MyGrid = dg
                    gridNav.Visible = True
                Else
                    gridNav.Visible = False
                End If
            End If

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    Private Sub SelectCompany(ByVal intCompanyID As Integer)
        Dim dsCompanies As DataSet = Nothing

        Try
            ' Any failure in this cast or in the lookup is reported through ExceptionHandler
            ' rather than stopping the load.
            dsCompanies = dg.DataSource

            If dsCompanies IsNot Nothing Then
                If dsCompanies.Tables.Count > 0 Then
                    If dsCompanies.Tables(0).Rows.Count > 0 Then
                        ' This needs grid rows to be in the same order as table rows. If more than
                        ' one row matches, the last match becomes the active row.
                        For i As Integer = 0 To dsCompanies.Tables(0).Rows.Count - 1
                            If dsCompanies.Tables(0).Rows(i)(0) = m_intSelectCompanyID Then
                                dg.ActiveRow = dg.Rows(i)
                            End If
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        With dg.DisplayLayout
            .Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            ' Columns are set up by position. Column 0 holds the company ID that Select and Edit
            ' read, so it is hidden rather than removed.
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Header.Caption = "Code"
            .Bands(0).Columns(1).Width = 90
            .Bands(0).Columns(2).Header.Caption = "Name"
            .Bands(0).Columns(3).Header.Caption = "ABN"
            .Bands(0).Columns(3).Width = 100
            .Bands(0).Columns(4).Hidden = True
            .Bands(0).Columns(5).Hidden = True
            .Bands(0).Columns(6).Header.Caption = "Note"
            .Bands(0).Columns(6).Width = 70
            .Bands(0).Columns(7).Hidden = True
            .Bands(0).Columns(8).Header.Caption = "Website"
            .Bands(0).Columns(8).Width = 100
        End With
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtCode.Text, txtName.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Group.Text
            Case "Customer"
                Select Case e.Item.Text
                    Case "Select"
                        If Not dg.ActiveRow Is Nothing Then
                            ' The global is written before the zero check, so a zero ID is still
                            ' stored even though the form stays open.
                            g_lngCompanyID = CLng(dg.ActiveRow.Cells(0).Value)
                            If g_lngCompanyID = 0 Then
                                MessageBox.Show("Select a Customer")
                            Else
                                Me.Close()
                            End If
                        End If
                    Case "Add"
                        ' Zero is set before opening the edit dialog, while Edit sets the row's ID
                        ' instead.
                        g_lngCompanyID = 0
                        Dim addComp As New frmQuoteCompanyEdit

                        addComp.ShowDialog()
                        addComp.Dispose()

                        ' The grid is reloaded with empty filters, so a company that no longer
                        ' matches the current search still appears.
                        PopulateDG("", "")
                    Case "Edit"
                        If Not dg.ActiveRow Is Nothing Then
                            g_lngCompanyID = CLng(dg.ActiveRow.Cells(0).Value)
                            Dim _companyEdit As New frmQuoteCompanyEdit

                            _companyEdit.ShowDialog()
                            _companyEdit.Dispose()

                            PopulateDG(txtCode.Text, txtName.Text)
                        End If
                    Case "Exit"
                        Me.Close()

                End Select
        End Select
    End Sub
End Class
