Imports ValtatiaQuote
Imports ValtatiaQuoteBusinessFramework.clsDatabaseFunctions

''' <summary>
''' Edits one user, chosen by the global g_lngUserID, where 0 means a new user is being created.
''' </summary>
Public Class frmUserEdit

#Region " Form Level Events "

    Private Sub frmUserEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo is bound before the user's data is loaded, so setting its Value to the stored
        ' PrivilegeID can find a matching row.
        PopulatePrivilegeCombo()
        PopulateData(g_lngUserID)
    End Sub

#End Region

#Region " Populate Methods "

    Private Sub PopulateData(ByVal lngUserID As Long)
        ' A zero ID skips loading, which leaves the fields blank for a new user.
        If lngUserID <> 0 Then
            Dim dstData As New xUsersDataSet
            Dim dadData As New xUsersDataAdapter
            ' The fill is filtered by the ID, and only the first row of the first table is read.
            dadData.Fill(dstData, lngUserID)
            txtUserName.Text = dstData.Tables(0).Rows(0)("UserName")
            txtUserPassword.Text = dstData.Tables(0).Rows(0)("UserPassword")
            chkIsActive.Checked = dstData.Tables(0).Rows(0)("UserIsActive")
            cmbUserPrivilege.Value = dstData.Tables(0).Rows(0)("PrivilegeID")
        End If
    End Sub

    Private Sub PopulatePrivilegeCombo()
        cmbUserPrivilege.DataSource = PrivilegeGetDataset()
        cmbUserPrivilege.DisplayMember = "PrivilegeDescription"
        cmbUserPrivilege.ValueMember = "PrivilegeID"
        cmbUserPrivilege.DataBind()
    End Sub

#End Region

#Region " cmbUserPrivilege Events "

    Private Sub cmbUserPrivilege_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUserPrivilege.InitializeLayout
        ' The first two columns are hidden and the third is set to 150 wide, so only that column
        ' shows when the list drops down.
        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(2).Width = 150
    End Sub

#End Region

#Region " btnPrivilege "

    Private Sub btnPrivilege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrivilege.Click
        Dim frmPrivilegeEdit As New frmPrivilegeEdit
        frmPrivilegeEdit.ShowDialog()
        frmPrivilegeEdit.Dispose()
        frmPrivilegeEdit = Nothing
        ' The privilege list is reloaded after the dialog closes, so changes made there appear in
        ' the combo.
        PopulatePrivilegeCombo()
    End Sub

#End Region

#Region " Save and Validate "

    ''' <summary>
    ''' The checks run in order and stop at the first failure, which puts focus on the offending
    ''' control and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            If String.IsNullOrEmpty(txtUserName.Text) Then
                MsgBox("Please enter a uesrname.", MsgBoxStyle.Exclamation, "Missing Data")
                txtUserName.Focus()
                txtUserName.SelectAll()
                Return False
            End If
            If String.IsNullOrEmpty(txtUserPassword.Text) Then
                MsgBox("Please enter a password. Blank passwords are not supported.", MsgBoxStyle.Exclamation, "Missing Data")
                txtUserPassword.Focus()
                txtUserPassword.SelectAll()
                Return False
            End If
            If cmbUserPrivilege.ActiveRow Is Nothing Then
                MsgBox("Please enter a valid preivilege level.", MsgBoxStyle.Exclamation, "Data Error")
                cmbUserPrivilege.Focus()
                Return False
            End If

            ' Every existing user is compared by name, except the row whose ID matches the one
            ' being edited. This lets a user keep their own name, while a new user (ID 0) is
            ' checked against all rows.
            For Each dtrwUser As DataRow In UsersGetDataset.Tables(0).Rows
                If dtrwUser("UserID") <> g_lngUserID Then
                    If dtrwUser("UserName") = txtUserName.Text Then
                        MsgBox("An entry with this name already exists.", MsgBoxStyle.Exclamation, "Duplicate Entry")
                        txtUserName.Focus()
                        txtUserName.SelectAll()
                        Return False
                    End If
                End If
            Next
        Catch ex As Exception
            ExceptionHandler(ex)
            ' Any exception also returns False, so a save never goes ahead after a failed check.
            Return False
        End Try
        Return True
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If ValidateForm() Then
                ' A zero ID inserts a new user and any other ID updates that user.
                If g_lngUserID = 0 Then
                    UsersInsert(txtUserName.Text, txtUserPassword.Text, chkIsActive.Checked, CType(cmbUserPrivilege.Value, Integer))
                Else
                    UsersUpdate(g_lngUserID, txtUserName.Text, txtUserPassword.Text, chkIsActive.Checked, CType(cmbUserPrivilege.Value, Integer))
                End If
                ' OK is set only after a successful insert or update, which closes the modal form
                ' and tells the caller that data changed.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

#End Region

End Class
