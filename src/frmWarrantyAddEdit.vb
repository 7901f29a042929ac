''' <summary>
''' Dialog that adds a warranty or edits an existing one, chosen by the global g_lngWarrantyID,
''' where 0 means a new entry. On load, an existing record's description and active flag are read
''' into the controls. Saving first validates that the description is non-blank and not used by
''' another warranty, then inserts or updates through clsDatabaseFunctions. Setting DialogResult to
''' OK closes the modal dialog. Failed validation or an exception leaves it open.
''' </summary>
Public Class frmWarrantyAddEdit

   Private Sub frmWarrantyAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      Call PopulateData(g_lngWarrantyID)

   End Sub

   Private Sub PopulateData(ByVal lngWarrantyID As Long)

      If Not lngWarrantyID = 0 Then

         Dim objWarrantyDataset = New ValtatiaQuote.qWarrantyDataSet
         Dim qWarrantyDataAdapter = New ValtatiaQuote.qWarrantyDataAdapter

         qWarrantyDataAdapter.Fill(objWarrantyDataset, lngWarrantyID)

         ' Assumes Fill returned a row for this ID; an empty table makes Rows(0) throw.
         txtWarrantyDescription.Text = objWarrantyDataset.Tables(0).Rows(0).Item("WarrantyDescription")
         chkWarrantyActive.Checked = objWarrantyDataset.Tables(0).Rows(0).Item("WarrantyIsActive")

      End If

   End Sub

   Private Function ValidateForm() As Boolean

      Try
         ' Make sure all important fields are not blank
         If String.IsNullOrEmpty(txtWarrantyDescription.Text) = True Then
            MsgBox("Please enter a warranty description.", MsgBoxStyle.Exclamation, "Missing Data")
            txtWarrantyDescription.Focus()
            txtWarrantyDescription.SelectAll()
            Return False
         End If

         ' Check for duplicate
         Dim objDataset As System.Data.DataSet = clsDatabaseFunctions.WarrantyGetDataset(txtWarrantyDescription.Text)
         For Each row As System.Data.DataRow In objDataset.Tables(0).Rows
            ' Skipping the row being edited lets an unchanged description be saved again; for a
            ' new entry every matching row counts.
            If row.Item("WarrantyID") <> g_lngWarrantyID Then
               ' Rows returned by the lookup are rechecked for an exact description match before
               ' it counts as a duplicate.
               If row.Item("WarrantyDescription") = txtWarrantyDescription.Text Then
                  MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                  txtWarrantyDescription.Focus()

                  txtWarrantyDescription.SelectAll()
                  Return False
               End If
            End If
         Next

         Return True
      Catch Ex As Exception
         ExceptionHandler(Ex)
         Return False
      End Try

   End Function

   Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

      Try

         If ValidateForm() = True Then

            ' The same global that chose the load path decides here between insert (0) and update.
            If g_lngWarrantyID = 0 Then
               clsDatabaseFunctions.WarrantyInsert(txtWarrantyDescription.Text, chkWarrantyActive.Checked)
            Else
               clsDatabaseFunctions.WarrantyUpdate(g_lngWarrantyID, txtWarrantyDescription.Text, chkWarrantyActive.Checked)
            End If
            DialogResult = Windows.Forms.DialogResult.OK
         End If

      Catch Ex As Exception
         ExceptionHandler(Ex)
      End Try

   End Sub

End Class
