''' <summary>
''' Lets the user add a quote item or edit an existing one, then saves it through
''' clsDatabaseFunctions. The mode passed to the constructor picks the path: 0 copies description
''' and price from a catalogue item with quantity 1, and any other value loads the stored quote
''' item. On load the text fields are filled first, then the lead time combo is bound and
''' preselected. Saving reads the global item, quote, section and quote item IDs rather than the
''' constructor fields, and the form closes only when the insert or update raises no numeric
''' conversion error.
''' </summary>
Public Class frmQuoteItemEdit
    Private m_longItemID As Long = 0
    Private m_longQuoteItemID As Long = 0
    ''' <summary>
    ''' 0 means a new item is being added; any other value means an existing quote item is being
    ''' edited.
    ''' </summary>
    Private m_intMode As Integer = 0
    Public Sub New(ByVal longItemID As Long, ByVal longQuoteItemID As Long, ByVal intMode As Integer)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_longItemID = longItemID
        m_longQuoteItemID = longQuoteItemID
        m_intMode = intMode
    End Sub

    Private Sub frmQuoteItemEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The price is selected last, so that typing replaces the loaded price straight away.
        PopulateForm(m_longItemID, m_longQuoteItemID)
        PopulateLeadTime()
        Me.txtQuoteItemPrice.SelectAll()
    End Sub

    ''' <summary>
    ''' Returns early when the item ID is zero, even in edit mode. If the dataset has no rows,
    ''' Rows(0) throws, and the catch only shows a message and leaves the fields as they were.
    ''' </summary>
    Private Sub PopulateForm(ByVal intItemID As Long, ByVal intQuoteItemID As Long)
        Dim dsItem As DataSet
        Dim dsQuoteItem As DataSet
        If intItemID = 0 Then
            Exit Sub
        End If
        Try
            If m_intMode = 0 Then
                dsItem = clsDatabaseFunctions.ItemGetDatasetByItemID(intItemID)
                txtQuoteItemDescription.Text = dsItem.Tables(0).Rows(0).Item("ItemDescription").ToString
                ' A new item always starts with a quantity of 1.
                txtQuoteItemQty.Text = "1"
                'set round to 2 decimal place
                'round function
                txtQuoteItemPrice.Text = Math.Round(dsItem.Tables(0).Rows(0).Item("ItemPrice"), 2).ToString
            Else
                dsQuoteItem = clsDatabaseFunctions.QuoteItemGetByQuoteItemIDDataset(intQuoteItemID)
                txtQuoteItemDescription.Text = dsQuoteItem.Tables(0).Rows(0).Item("QuoteItemDescription").ToString
                txtQuoteItemQty.Text = dsQuoteItem.Tables(0).Rows(0).Item("QuoteItemQty").ToString
                'set round to 2 decimal place
                'round function
                txtQuoteItemPrice.Text = Math.Round(dsQuoteItem.Tables(0).Rows(0).Item("QuoteItemPrice"), 2).ToString
            End If
        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try
    End Sub

    Private Sub PopulateLeadTime()
        Dim dsLeadTime As DataSet
        Dim longLeadTimeID As Long = 0

        dsLeadTime = clsDatabaseFunctions.LeadTimeGetDataset()
        ' The combo is bound to the whole dataset, with IDs as values and descriptions as the
        ' visible text.
        cmbQuoteItemLeadTime.DataSource = dsLeadTime
        cmbQuoteItemLeadTime.ValueMember = "LeadTimeID"
        cmbQuoteItemLeadTime.DisplayMember = "LeadTimeDescription"
        cmbQuoteItemLeadTime.DataBind()

        ' In edit mode the lookup uses the global g_lngQuoteItemID, not m_longQuoteItemID.
        If Me.m_intMode = 0 Then
            longLeadTimeID = clsDatabaseFunctions.GetLeadTimeValue(Me.m_longItemID)
        Else
            longLeadTimeID = clsDatabaseFunctions.GetLeadTimeValueByQuoteItemID(g_lngQuoteItemID)
        End If

        ' A result of zero or less means no stored lead time, so the first row is chosen. An empty
        ' lead time table would throw there, and nothing here catches it.
        If longLeadTimeID > 0 Then
            Me.cmbQuoteItemLeadTime.Value = longLeadTimeID
        Else
            'Select the first item in the combo
            Me.cmbQuoteItemLeadTime.Value = dsLeadTime.Tables(0).Rows(0).Item("LeadTimeID")
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Only format, cast and overflow errors are caught; for example, a quantity of "abc"
        ' raises a FormatException. The form stays open so the user can correct the value, and any
        ' other exception propagates.
        Try
            If Me.m_intMode = 0 Then
                'adding a new item to the section
                clsDatabaseFunctions.QuoteItemInsert(txtQuoteItemDescription.Text, _
                                                     Convert.ToDecimal(txtQuoteItemPrice.Text), _
                                                     Convert.ToInt32(txtQuoteItemQty.Text), _
                                                     g_lngItemID, _
                                                     g_lngQuoteID, _
                                                     g_lngSectionID, _
                                                     cmbQuoteItemLeadTime.Value.ToString)
            Else
                'editing an existing item
                clsDatabaseFunctions.QuoteItemUpdate(g_lngQuoteItemID, _
                                                     txtQuoteItemDescription.Text, _
                                                     CType(txtQuoteItemPrice.Text, Decimal), _
                                                     CType(txtQuoteItemQty.Text, Integer), _
                                                     cmbQuoteItemLeadTime.Value.ToString)
            End If
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            MessageBox.Show("Please enter a valid numeric price and quantity.")
            Exit Sub
        End Try

        ' Reached only after the insert or update returns without a caught conversion error.
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cmbQuoteItemLeadTime_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbQuoteItemLeadTime.InitializeLayout
        With cmbQuoteItemLeadTime
            ' The first column is hidden and the second gets the "Lead Time" caption, which relies
            ' on the dataset's column order.
            .DisplayLayout.Bands(0).Columns(0).Hidden = True
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Lead Time"
        End With
    End Sub

    Private Sub btnQuoteItemLeadTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoteItemLeadTime.Click
        ' The current selection goes into a global before the dialog opens, and the combo is
        ' rebound afterwards so that lead times added or changed there appear in it.
        g_lngLeadTimeID = Me.cmbQuoteItemLeadTime.Value
        Dim frmLeadTime As New frmLeadTimeAddEdit

        frmLeadTime.ShowDialog()
        PopulateLeadTime()
    End Sub
End Class
