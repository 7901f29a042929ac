' Edits the name of one item type in a dialog, with the shared g_lngItemTypeID deciding whether a
' new type is added or an existing one changed. On load, a nonzero ID fills the name box from that
' type's record. On Save/Exit, the name must be non-empty and must not match any other type's
' name. The form then inserts a new type for ID 0 or updates the existing one, and closes with OK.
Imports ValtatiaQuote
Imports clsDatabaseFunctions

Public Class frmItemTypeEdit

    Private Sub frmItemTypeEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateForm(g_lngItemTypeID)
    End Sub

    Private Sub PopulateForm(ByVal lngItemTypeID As Long)
        ' ID 0 means a new item type, so the name box is left blank.
        If lngItemTypeID = 0 Then
            Exit Sub
        End If

        Dim qItemTypeDS As qItemTypeDataSet = New qItemTypeDataSet
        Dim qItemTypeDA As qItemTypeDataAdapter = New qItemTypeDataAdapter
        qItemTypeDA.Fill(qItemTypeDS, lngItemTypeID)
        ' The fill must return a row for this ID, because the name is read from the first row.
        Me.txtItemTypeName.Text = CStr(qItemTypeDS.Tables(0).Rows(0)("ItemTypeName"))
    End Sub

    Private Function ValidateForm() As Boolean
        Try
            If String.IsNullOrEmpty(Me.txtItemTypeName.Text) = True Then
                MsgBox("Please enter a type name.", MsgBoxStyle.Exclamation, "Missing Data")
                Me.txtItemTypeName.Focus()
                Me.txtItemTypeName.SelectAll()
                Return False
            End If

            Dim dsItemTypes As DataSet = ItemTypeGetDataset
            For Each myRow As DataRow In dsItemTypes.Tables(0).Rows
                ' The record being edited is skipped, so re-saving it unchanged is not a
                ' duplicate. With ID 0, every existing row is compared.
                If myRow("ItemTypeID") <> g_lngItemTypeID Then
                    If myRow("ItemTypeName") = Me.txtItemTypeName.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Information, "Duplicate Entry")
                        Me.txtItemTypeName.Focus()
                        Me.txtItemTypeName.SelectAll()
                        Return False
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any error during validation is reported and counts as invalid, so nothing is saved.
            ExceptionHandler(ex)
            Return False
        End Try
        Return True
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If ValidateForm() = True Then
                ' The same global read on load picks insert versus update here.
                If g_lngItemTypeID = 0 Then
                    ItemTypeInsert(Me.txtItemTypeName.Text)
                Else
                    ItemTypeUpdate(g_lngItemTypeID, Me.txtItemTypeName.Text)
                End If
                ' Save/Exit closes the dialog once saved, as the other edit forms do.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

End Class
