''' <summary>
''' Adds a new lead time record or edits an existing one, chosen by the shared g_lngLeadTimeID,
''' where 0 means a new entry. When the form loads, an existing record's description and active flag
''' are copied into the controls. The save button first validates the input: the description must be
''' non-empty and must not match any other record's description. It then inserts or updates the
''' record and sets DialogResult to OK. Exceptions are passed to ExceptionHandler, which leaves the
''' form open.
''' </summary>
Public Class frmLeadTimeAddEdit
    Private Sub frmLeadTimeAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateData(g_lngLeadTimeID)
    End Sub
    Private Sub PopulateData(ByVal lngLeadTimeID As Long)
        Dim dsData As ValtatiaQuote.qLeadTimeDataSet
        Dim taData As ValtatiaQuote.qLeadTimeDataAdapter
        ' An ID of 0 is a new entry, so the controls keep their designer defaults.
        If lngLeadTimeID = 0 Then
            Exit Sub
        Else
            dsData = New ValtatiaQuote.qLeadTimeDataSet
            taData = New ValtatiaQuote.qLeadTimeDataAdapter
            taData.Fill(dsData, lngLeadTimeID)
            ' Reads only the first row and assumes that Fill returned one for this ID.
            txtLeadTimeDescription.Text = CStr(dsData.Tables(0).Rows(0).Item("LeadTimeDescription"))
            chkLeadTimeActive.Checked = CBool(dsData.Tables(0).Rows(0).Item("LeadTimeIsActive"))
        End If
    End Sub
    Private Function ValidateForm() As Boolean
        Dim dsLeadTime As DataSet
        Dim drLeadTime As DataRow

        Try
            If String.IsNullOrEmpty(txtLeadTimeDescription.Text) Then
                MsgBox("Please enter a lead time description.", MsgBoxStyle.Exclamation, "Missing Data")
                txtLeadTimeDescription.Focus()
                txtLeadTimeDescription.SelectAll()
                Return False
            End If
            dsLeadTime = clsDatabaseFunctions.LeadTimeGetDataset
            For Each drLeadTime In dsLeadTime.Tables(0).Rows
                ' Skipping the row being edited lets a record be re-saved under its own name. For
                ' example, when editing ID 5 named "Stock", row 5 is ignored but row 7 named
                ' "Stock" is reported as a duplicate.
                If drLeadTime.Item("LeadTimeID") <> g_lngLeadTimeID Then
                    If drLeadTime.Item("LeadTimeDescription") = txtLeadTimeDescription.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Information, "Duplicate Entry")
                        txtLeadTimeDescription.Focus()
                        txtLeadTimeDescription.SelectAll()
                        Return False
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            ExceptionHandler(ex)
            Return False
        End Try
    End Function
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If ValidateForm() Then
                If g_lngLeadTimeID = 0 Then
                    clsDatabaseFunctions.LeadTimeInsert(txtLeadTimeDescription.Text, chkLeadTimeActive.Checked)
                Else
                    clsDatabaseFunctions.LeadTimeUpdate(g_lngLeadTimeID, txtLeadTimeDescription.Text, chkLeadTimeActive.Checked)
                End If
                ' This is set only after a successful save, so the caller sees OK only when data
                ' was written.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
End Class
