Public Class frmPostcodeEdit

    ''' <summary>
    ''' Handles the load event for the form
    ''' </summary>
    Private Sub frmPostcodeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An ID of 0 means a new record, so the box stays empty.
        Call Me.PopulateData(ApplicationVariables.g_lngPostCodeID)

        ' Runs after PopulateData, so this second query's column 1 value is what the box finally
        ' shows.
        If ApplicationVariables.g_lngPostCodeID > 0 Then
            Dim ds As DataSet = clsDatabaseFunctions.PostcodeGetDatasetByPostCodeID(ApplicationVariables.g_lngPostCodeID)
            txtPostcode.Text = ds.Tables(0).Rows(0).Item(1)
        End If

    End Sub

#Region "Form Control"

    ''' <summary>
    ''' Populates the form with the data
    ''' </summary>
    ''' <param name="lngPostCodeID">The unique reference for the Postcode being populated</param>
    Private Sub PopulateData(ByVal lngPostCodeID As Long)

        'exit the sub if the Postcode reference is set to 0
        If lngPostCodeID = 0 Then
            Exit Sub
        End If

        'declare variables
        Dim dtsPostCode As New ValtatiaQuote.xPostcodesDataSet
        Dim dtaPostCode As New ValtatiaQuote.xPostcodesDataAdapter

        'fill the Postcode details
        dtaPostCode.Fill(dtsPostCode, lngPostCodeID)

        txtPostcode.Text = dtsPostCode.Tables(0).Rows(0).Item("PostcodeNumber")

    End Sub

    ''' <summary>
    ''' Checks the values on the form are valid before saving
    ''' </summary>
    ''' <returns>Boolean - true if valid false if not</returns>
    Private Function ValidateForm() As Boolean

        Try
            'check values have been entered onto the form
            If String.IsNullOrEmpty(txtPostcode.Text) = True Then
                MsgBox("Please enter a postcode.", MsgBoxStyle.Exclamation, "Missing Data")
                txtPostcode.Focus()
                txtPostcode.SelectAll()
                Return False
            End If

            'check the name is not already in the system
            Dim ds As DataSet = clsDatabaseFunctions.PostcodeGetDataset(txtPostcode.Text)
            For Each dr As DataRow In ds.Tables(0).Rows
                ' Rows with the record's own ID are skipped, so saving an edit without changing
                ' the postcode is not reported as a duplicate.
                If dr.Item("PostcodeID") <> ApplicationVariables.g_lngPostCodeID Then
                    If dr.Item("PostcodeNumber") = txtPostcode.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtPostcode.Focus()
                        txtPostcode.SelectAll()
                        Return False
                    End If
                End If
            Next

        Catch ex As Exception
            Call ExceptionHandler(ex)
            ' Any failure while checking blocks the save.
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Handles saving the information and closing the form
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            'check variables are valid before saving
            If ValidateForm() = False Then
                Exit Sub
            End If

            If ApplicationVariables.g_lngPostCodeID = 0 Then
                clsDatabaseFunctions.PostcodeInsert(txtPostcode.Text)
            Else
                ' CInt narrows the Long ID; an ID above the Int32 range throws, and the handler
                ' below catches it.
                clsDatabaseFunctions.PostcodeUpdate(CInt(ApplicationVariables.g_lngPostCodeID), txtPostcode.Text)
            End If

            ' Setting DialogResult closes the dialog with OK; on any failure the dialog stays
            ' open.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call ExceptionHandler(ex)
        End Try

    End Sub

#End Region

End Class
