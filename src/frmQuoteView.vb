Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The start page (Quote / List Quotes), embedded in frmMainQuote like frmItemView. It lists the
''' active quotes that match the filter and opens frmQuoteAddEdit to add, edit or copy one.
''' frmQuoteAddEdit takes its mode from shared state, set here before it opens:
''' g_lngQuoteID (0 = new quote), g_strQuoteName (the quote number), g_blnCopyQuote (copy without
''' items) and g_blnCopyQuoteWithItems (copy with items).
''' </summary>
Public Class frmQuoteView

#Region " Form Events "

    Private Sub frmQuoteView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The date filter starts with the last three months of quotes.
            cmbDateFrom.Value = Today.AddMonths(-3)
            cmbDateTo.Value = Today

            PopulateStages()
            PopulateDG()
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

#End Region

#Region " Populate Methods "

    Private Sub PopulateStages()

        Dim dtsStages As DataSet

        dtsStages = clsDatabaseFunctions.StageGetDataset("")
        cmbStage.DataSource = dtsStages
        cmbStage.DisplayMember = "StageDescription"
        cmbStage.ValueMember = "StageID"
        cmbStage.DataBind()

        ' No stage is preselected, so the list starts with every stage.
        cmbStage.Text = ""

    End Sub

    Private Sub cmbStage_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStage.InitializeLayout
        ' Only the description is shown in the drop-down.
        For Each ugcColumn As UltraGridColumn In cmbStage.DisplayLayout.Bands(0).Columns
            ugcColumn.Hidden = True
        Next
        cmbStage.DisplayLayout.Bands(0).Columns("StageDescription").Hidden = False
        cmbStage.DisplayLayout.Bands(0).Columns("StageDescription").Header.Caption = "Stage"
        cmbStage.DisplayLayout.Bands(0).Columns("StageDescription").Width = 150
    End Sub

    ''' <summary>
    ''' Reloads the grid with the current filter. Without an item code or description the active
    ''' quotes are read through QuoteActiveGetDataset, which also lists quotes that have no items
    ''' yet (a quote just created, for example). With an item filter QuoteGetDataset is used, which
    ''' matches on the quote's items.
    ''' </summary>
    Private Sub PopulateDG()

        Dim dtsQuotes As DataSet
        Dim dtFrom As Date = GetFilterDate(cmbDateFrom.Value, New Date(1900, 1, 1))
        ' Quotes are stored at midnight and both data functions include the To date itself, so
        ' the chosen date includes that whole day.
        Dim dtTo As Date = GetFilterDate(cmbDateTo.Value, New Date(9999, 12, 30))

        Try
            If String.IsNullOrEmpty(txtItemCode.Text) AndAlso String.IsNullOrEmpty(txtItemDescription.Text) Then
                dtsQuotes = clsDatabaseFunctions.QuoteActiveGetDataset(txtQuoteNo.Text, txtCustomer.Text, txtFirstName.Text, txtLastName.Text, cmbStage.Text, dtFrom, dtTo)
            Else
                dtsQuotes = clsDatabaseFunctions.QuoteGetDataset(txtQuoteNo.Text, txtCustomer.Text, txtFirstName.Text, txtLastName.Text, cmbStage.Text, dtFrom, dtTo, txtItemCode.Text, txtItemDescription.Text)
            End If

            ' QuoteGetDataset returns Nothing after reporting an error itself.
            If dtsQuotes Is Nothing Then Exit Sub

            uspGrid.Populate(dtsQuotes)
            SetGridLayout(dtsQuotes)

            ' The navigation bar is hidden when the search returns no rows.
            If dtsQuotes.Tables(0).Rows.Count > 0 Then
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If

            ' Reassigned on every search because the designer leaves MyGrid as Nothing.
            gridNav.MyGrid = dg

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the date held by a calendar combo, or the fallback when it holds none.
    ''' </summary>
    Private Shared Function GetFilterDate(ByVal objValue As Object, ByVal dtFallback As Date) As Date
        If objValue Is Nothing OrElse TypeOf objValue Is DBNull OrElse Not IsDate(objValue) Then
            Return dtFallback
        End If
        Return CDate(objValue).Date
    End Function

    ''' <summary>
    ''' Shows the columns a user needs to find a quote and hides the rest (IDs, flags and the
    ''' texts printed on the quote). Columns are looked up by name, so a data set without one of
    ''' these columns only loses that column.
    ''' </summary>
    Private Sub SetGridLayout(ByVal dtsQuotes As DataSet)

        Dim strCaption As String
        Dim ugcColumn As UltraGridColumn

        For Each dcColumn As DataColumn In dtsQuotes.Tables(0).Columns

            Select Case dcColumn.ColumnName
                Case "QuoteNo"
                    strCaption = "Quote No"
                Case "QuoteDateTime"
                    strCaption = "Date"
                Case "qQuoteCustomerCompanyCompanyName", "CompanyName"
                    strCaption = "Customer"
                Case "qCustomerContactContactFirstName", "ContactFirstName"
                    strCaption = "First Name"
                Case "qCustomerContactContactLastName", "ContactLastName"
                    strCaption = "Last Name"
                Case "QuoteDescription"
                    strCaption = "Description"
                Case "QuoteTotalValue"
                    strCaption = "Total"
                Case "StageDescription"
                    strCaption = "Stage"
                Case "TradingNameDescription"
                    strCaption = "Trading Name"
                Case Else
                    strCaption = Nothing
            End Select

            ugcColumn = dg.DisplayLayout.Bands(0).Columns(dcColumn.ColumnName)
            If strCaption Is Nothing Then
                ugcColumn.Hidden = True
            Else
                ugcColumn.Hidden = False
                ugcColumn.Header.Caption = strCaption
                ugcColumn.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                ugcColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If

            Select Case dcColumn.ColumnName
                Case "QuoteDateTime"
                    ugcColumn.Format = "dd/MM/yyyy"
                Case "QuoteTotalValue"
                    ' "c" formats with the current culture's currency symbol and decimals.
                    ugcColumn.Format = "c"
                    ugcColumn.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                Case "QuoteDescription"
                    ugcColumn.Width = 250
            End Select

        Next

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' RowSelect with NoEdit keeps the grid read-only and clicks select whole rows. Edit, Copy
        ' and Delete act on the active row.
        dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    End Sub

#End Region

#Region " Quote Actions "

    ''' <summary>
    ''' Opens frmQuoteAddEdit for the quote described by the globals, then clears the copy flags
    ''' and reloads the list so a saved, copied or changed quote shows at once.
    ''' </summary>
    Private Sub ShowQuoteForm()

        Dim frmQuote As New frmQuoteAddEdit

        Try
            frmQuote.ShowDialog()
        Finally
            frmQuote.Dispose()
            frmQuote = Nothing

            g_blnCopyQuote = False
            g_blnCopyQuoteWithItems = False
        End Try

        PopulateDG()

    End Sub

    ''' <summary>
    ''' Stores the active row's quote in g_lngQuoteID and g_strQuoteName. Returns False, after
    ''' telling the user, when no row is selected.
    ''' </summary>
    Private Function SelectActiveQuote(ByVal strAction As String) As Boolean

        If dg.ActiveRow Is Nothing Then
            MsgBox("Need to select a record to " & strAction & ".", MsgBoxStyle.OkCancel, "No Record Selected")
            Return False
        End If

        Try
            g_lngQuoteID = CLng(dg.ActiveRow.Cells("QuoteID").Value)
            g_strQuoteName = CStr(dg.ActiveRow.Cells("QuoteNo").Value)
        Catch ex As Exception
            ' A row whose ID cannot be read counts as no selection.
            g_lngQuoteID = 0
            g_strQuoteName = ""
        End Try

        If g_lngQuoteID = 0 Then
            MsgBox("Need to select a record to " & strAction & ".", MsgBoxStyle.OkCancel, "No Record Selected")
            Return False
        End If

        Return True

    End Function

    Private Sub NewQuote()
        ' Zero tells frmQuoteAddEdit to start a new quote with a generated number.
        g_lngQuoteID = 0
        g_strQuoteName = ""
        g_blnCopyQuote = False
        g_blnCopyQuoteWithItems = False
        ShowQuoteForm()
    End Sub

    Private Sub EditQuote()
        If Not SelectActiveQuote("update") Then Exit Sub
        g_blnCopyQuote = False
        g_blnCopyQuoteWithItems = False
        ShowQuoteForm()
    End Sub

    ''' <summary>
    ''' Opens the selected quote as the template of a new one. frmQuoteAddEdit gives the copy a new
    ''' number and today's date and leaves the follow-ups behind; with blnWithItems the sections
    ''' and items are loaded as well (g_blnCopyQuoteWithItems), otherwise not (g_blnCopyQuote).
    ''' </summary>
    Private Sub CopyQuote(ByVal blnWithItems As Boolean)
        If Not SelectActiveQuote("copy") Then Exit Sub
        ' The copy is saved under its own new number, so no name is carried over.
        g_strQuoteName = ""
        g_blnCopyQuote = Not blnWithItems
        g_blnCopyQuoteWithItems = blnWithItems
        ShowQuoteForm()
    End Sub

    ''' <summary>
    ''' Deactivates the selected quote after asking. QuoteDelete keeps the row and only clears
    ''' QuoteIsActive, so the quote drops out of the list.
    ''' </summary>
    Private Sub DeleteQuote()

        Dim msgResult As MsgBoxResult

        If Not SelectActiveQuote("delete") Then Exit Sub

        msgResult = MsgBox("Are you sure you want to delete quote " & g_strQuoteName & "?", MsgBoxStyle.OkCancel, "Deleting Quote")
        If msgResult = MsgBoxResult.Ok Then
            If Not clsDatabaseFunctions.QuoteDelete(CInt(g_lngQuoteID), False) Then
                MsgBox("The quote could not be deleted.", MsgBoxStyle.Exclamation, "Delete Failed")
            End If
        End If

        ' The deleted quote is no longer the current one.
        g_lngQuoteID = 0
        g_strQuoteName = ""

        PopulateDG()

    End Sub

#End Region

#Region " User Interface "

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG()
    End Sub

    Private Sub uebQuote_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebQuote.ItemClick

        Try
            Select Case e.Item.Key
                Case "New"
                    NewQuote()
                Case "Edit"
                    EditQuote()
                Case "Copy"
                    CopyQuote(False)
                Case "Copy With Items"
                    CopyQuote(True)
                Case "Delete"
                    DeleteQuote()
            End Select
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

    Private Sub dg_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseDoubleClick
        ' A double-click on a row opens it for editing.
        If dg.ActiveRow Is Nothing Then Exit Sub
        Try
            EditQuote()
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

#End Region

End Class
