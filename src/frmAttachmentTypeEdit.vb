''' <summary>
''' Adds or edits one attachment type for frmAttachmentTypeView. g_lngAttachmentTypeID selects the
''' mode: 0 adds a new type, any other value edits that type. The caller reloads its list after
''' the dialog closes, whichever way it closed.
''' </summary>
Public Class frmAttachmentTypeEdit

#Region " Form Events "

    Private Sub frmAttachmentTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.PopulateForm(g_lngAttachmentTypeID)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

#End Region

#Region " Methods "

    Private Sub PopulateForm(ByVal lngAttachmentTypeID As Long)

        ' An ID of 0 means a new attachment type is being added, so the field is left blank.
        If lngAttachmentTypeID = 0 Then Exit Sub

        Dim dtsAttachmentType As New xAttachmentTypeDataSet
        Dim dadAttachmentType As New xAttachmentTypeDataAdapter

        dadAttachmentType.Fill(dtsAttachmentType, lngAttachmentTypeID)

        ' A type deleted in the meantime leaves the form blank, and saving then adds nothing
        ' (AttachmentTypeUpdate finds no row).
        If dtsAttachmentType.Tables(0).Rows.Count > 0 Then
            txtAttachmentType.Text = dtsAttachmentType.Tables(0).Rows(0).Item("AttachmentTypeDescription")
        End If

    End Sub

    ''' <summary>
    ''' An empty description, or one that another attachment type already has, is refused. The row
    ''' being edited is skipped, so an edited type can keep its own description.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim dtsAttachmentTypes As DataSet
        Dim strAttachmentType As String = txtAttachmentType.Text.Trim

        Try
            If String.IsNullOrEmpty(strAttachmentType) Then
                MsgBox("Please enter an attachment type.", MsgBoxStyle.Exclamation, "Missing Data")
                txtAttachmentType.Focus()
                txtAttachmentType.SelectAll()
                Return False
            End If

            ' AttachmentTypeGetDataset swallows its own errors and may then return Nothing.
            dtsAttachmentTypes = clsDatabaseFunctions.AttachmentTypeGetDataset(strAttachmentType)
            If Not dtsAttachmentTypes Is Nothing Then
                For Each rowAttachmentType As DataRow In dtsAttachmentTypes.Tables(0).Rows
                    If rowAttachmentType("AttachmentTypeID") <> g_lngAttachmentTypeID AndAlso _
                       String.Equals(CStr(rowAttachmentType("AttachmentTypeDescription")).Trim, strAttachmentType, StringComparison.OrdinalIgnoreCase) Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtAttachmentType.Focus()
                        txtAttachmentType.SelectAll()
                        Return False
                    End If
                Next
            End If

        Catch ex As Exception
            ExceptionHandler(ex)
            Return False
        End Try

        Return True

    End Function

#End Region

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Dim blnSaved As Boolean

        Try
            If ValidateForm() Then
                If g_lngAttachmentTypeID = 0 Then
                    blnSaved = clsDatabaseFunctions.AttachmentTypeInsert(txtAttachmentType.Text.Trim)
                Else
                    blnSaved = clsDatabaseFunctions.AttachmentTypeUpdate(CInt(g_lngAttachmentTypeID), txtAttachmentType.Text.Trim)
                End If

                If blnSaved Then
                    ' Closes the modal dialog; after a failure the form stays open.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    MsgBox("The attachment type could not be saved.", MsgBoxStyle.Exclamation, "Save Failed")
                End If
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

End Class
