''' <summary>
''' Adds or edits one default (key and value) for frmDefaultView. The view passes the key and value
''' of the selected row (or "" and "" for a new default) and sets g_lngDefaultID first: 0 adds a
''' new default, any other value updates that default.
''' </summary>
Public Class frmDefaultEdit

    Private m_strDefaultKey As String
    Private m_strDefaultValue As String

    ''' <summary>
    ''' The arguments arrive as grid cell values (Object), so Nothing and DBNull become "".
    ''' </summary>
    Public Sub New(ByVal objDefaultKey As Object, ByVal objDefaultValue As Object)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_strDefaultKey = ConvertToString(objDefaultKey)
        m_strDefaultValue = ConvertToString(objDefaultValue)

    End Sub

#Region " Form Events "

    Private Sub frmDefaultEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDefaultKey.Text = m_strDefaultKey
        txtDefaultValue.Text = m_strDefaultValue
    End Sub

#End Region

#Region " Methods "

    Private Shared Function ConvertToString(ByVal objValue As Object) As String
        If objValue Is Nothing OrElse TypeOf objValue Is DBNull Then
            Return ""
        End If
        Return objValue.ToString
    End Function

    ''' <summary>
    ''' The key must not be empty, and no other default may already use it. The row being edited is
    ''' skipped, so an edited default can keep its own key. The value may be empty.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim dtsDefaults As DataSet
        Dim strDefaultKey As String = txtDefaultKey.Text.Trim

        Try
            If String.IsNullOrEmpty(strDefaultKey) Then
                MsgBox("Please enter a key.", MsgBoxStyle.Exclamation, "Missing Data")
                txtDefaultKey.Focus()
                txtDefaultKey.SelectAll()
                Return False
            End If

            ' DefaultGetDataset matches keys that contain the text, so each row is compared again.
            dtsDefaults = clsDatabaseFunctions.DefaultGetDataset(strDefaultKey)
            For Each rowDefault As DataRow In dtsDefaults.Tables(0).Rows
                If rowDefault("DefaultID") <> g_lngDefaultID AndAlso _
                   String.Equals(CStr(rowDefault("DefaultKey")).Trim, strDefaultKey, StringComparison.OrdinalIgnoreCase) Then
                    MsgBox("An entry with this key already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                    txtDefaultKey.Focus()
                    txtDefaultKey.SelectAll()
                    Return False
                End If
            Next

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
                If g_lngDefaultID = 0 Then
                    blnSaved = clsDatabaseFunctions.DefaultInsert(txtDefaultKey.Text.Trim, txtDefaultValue.Text)
                Else
                    blnSaved = clsDatabaseFunctions.DefaultUpdate(CInt(g_lngDefaultID), txtDefaultKey.Text.Trim, txtDefaultValue.Text)
                End If

                If blnSaved Then
                    ' Closes the modal dialog; frmDefaultView then reloads its grid.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    MsgBox("The default could not be saved.", MsgBoxStyle.Exclamation, "Save Failed")
                End If
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

End Class
