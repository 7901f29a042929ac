''' <summary>
''' Edits the note of the follow-up whose ID is held in the global g_lngQuoteFollowupID. On load the
''' form fills the text box from the data adapter, and Save writes the text back through
''' QuoteFollowupUpdate and closes the dialog with OK.
''' </summary>
Public Class frmQuoteFollowupEdit

    Private Sub frmQuoteFollowupEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(g_lngQuoteFollowupID)
    End Sub

    Private Sub PopulateForm(ByVal lngQuoteFollowupID As Long)
        ' An ID of zero skips the lookup and leaves the note box empty.
        If lngQuoteFollowupID <> 0 Then
            Dim ds As New ValtatiaQuote.qQuoteFollowupDataSet
            Dim da As New ValtatiaQuote.qQuoteFollowupDataAdapter
            da.Fill(ds, lngQuoteFollowupID)
            txtQuoteFollowupNote.Text = ds.Tables(0).Rows(0)("QuoteFollowupNote")
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            QuoteFollowupUpdate(g_lngQuoteFollowupID, txtQuoteFollowupNote.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
End Class
