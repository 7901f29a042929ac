Option Explicit On
''' <summary>
''' Form that collects a company's details and an activation key. It reads and writes encrypted
''' name/value pairs through LicenseGetDataset and LicenseInsert, and leaves the activation outcome
''' in the shared g_rRegister for whoever opened the form.
''' </summary>
Public Class frmLicensing

    Private Sub frmLicensingError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hides "Generate Code" button
        btnGenerateCode.Hide()
        ' Both admin buttons start hidden. btnActive_Click can later reveal btnGenerateCode; this
        ' form never shows btnGenerateActiveCode.
        btnGenerateActiveCode.Hide()

        ' One clsSecurity instance decrypts both the key and the value of every stored row below.
        Dim cls As New clsSecurity

        ' Set method to default of internet
        optActivation.Value = "Internet"

        ' When details were saved before, the trial button is hidden and each saved field is
        ' loaded back and locked; otherwise the user starts typing at the company name.
        If g_blnLicRequested = False Then
            ' The are no license information in there
            btn30Trial.Show()
            txtCompany.Focus()
        Else
            btn30Trial.Hide()

            Dim ds As DataSet
            ds = LicenseGetDataset("", "")

            ' Only Tables(0) is read, and an empty table leaves every field blank and editable.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                ' Stored keys are encrypted with the same DESEncryptString used by the save paths,
                ' so the key column must be decrypted before it can match these plain labels. Rows
                ' with any other key, such as "Request 30 days", fall through the Select and are
                ' ignored.
                Select Case cls.DESDecryptString(CStr(ds.Tables(0).Rows(i).Item(0)))
                    Case "Company"
                        txtCompany.Text = cls.DESDecryptString(CStr(ds.Tables(0).Rows(i).Item(1)))
                        ' Each field found is disabled, so a later save in btnActive_Click writes
                        ' back the same values that were loaded.
                        txtCompany.Enabled = False

                    Case "Address"
                        txtAddress.Text = cls.DESDecryptString(CStr(ds.Tables(0).Rows(i).Item(1)))
                        txtAddress.Enabled = False

                    Case "Contact"
                        txtContactName.Text = cls.DESDecryptString(CStr(ds.Tables(0).Rows(i).Item(1)))
                        txtContactName.Enabled = False

                    Case "Phone"
                        txtPhone.Text = cls.DESDecryptString(CStr(ds.Tables(0).Rows(i).Item(1)))
                        txtPhone.Enabled = False

                    Case "Email"
                        txtEmail.Text = cls.DESDecryptString(CStr(ds.Tables(0).Rows(i).Item(1)))
                        txtEmail.Enabled = False

                End Select
            Next

        End If

    End Sub
    Private Sub txtActivationCode1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode1.ValueChanged

        ' The key is typed as four six-character groups, and focus moves on only when a box holds
        ' exactly 6 characters. Pasting longer text therefore does not advance it.
        If txtActivationCode1.TextLength = 6 Then
            txtActivationCode2.Focus()
        End If

    End Sub

    Private Sub txtActivationCode2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode2.ValueChanged

        If txtActivationCode2.TextLength = 6 Then
            txtActivationCode3.Focus()
        End If

    End Sub

    Private Sub txtActivationCode3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode3.ValueChanged

        If txtActivationCode3.TextLength = 6 Then
            txtActivationCode4.Focus()
        End If

    End Sub

    Private Sub txtActivationCode4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode4.ValueChanged

        If txtActivationCode4.TextLength = 6 Then
            ' The last group hands focus to the activate button, so Enter can submit once all 24
            ' characters are typed.
            btnActive.Focus()
        End If

    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click

        Dim lic As New clsLicensing
        Dim cls As New clsSecurity

        ' A particular company name, compared case-insensitively through LCase, together with a
        ' particular first code group reveals btnGenerateCode. Both fields are then cleared and no
        ' activation takes place.
        If LCase(txtCompany.Text) = "valtatia" And txtActivationCode1.Text = "190676" Then
            btnGenerateCode.Show()
            txtActivationCode1.Text = ""
            txtCompany.Text = ""

        Else

            ' Required fields are checked in order, and only the first empty one is reported.
            ' Email is not required here, unlike btn30Trial_Click.
            If String.IsNullOrEmpty(txtCompany.Text) Then
                ' Check to make sure there is a company name
                MsgBox("Error you must fill in company name.", MsgBoxStyle.OkOnly, "Error Data")
            ElseIf String.IsNullOrEmpty(txtAddress.Text) Then
                ' Check to make sure there is a company address
                MsgBox("Error you must fill in company address.", MsgBoxStyle.OkOnly, "Error Data")
            ElseIf String.IsNullOrEmpty(txtContactName.Text) Then
                ' Check to make sure there is a company contact
                MsgBox("Error you must fill in company contact name.", MsgBoxStyle.OkOnly, "Error Data")
            ElseIf String.IsNullOrEmpty(txtPhone.Text) Then
                ' Check to make sure there is a company phone number
                MsgBox("Error you must fill in company contact phone.", MsgBoxStyle.OkOnly, "Error Data")
            Else

                Dim blnReturn As Boolean
                Dim strActKey As String

                ' Groups are joined without padding or separators, so four full groups give a
                ' 24-character key and a short group shifts every later character.
                strActKey = txtActivationCode1.Text & txtActivationCode2.Text & txtActivationCode3.Text & txtActivationCode4.Text

                ' The result goes into the global g_rRegister so the caller can read it after the
                ' form closes. Every branch below closes the form. The Expired and Trial branches
                ' reassign the value it already holds.
                g_rRegister = lic.CheckActivationKey(strActKey)

                Select Case g_rRegister

                    Case clsLicensing.Register.Expired

                        g_rRegister = clsLicensing.Register.Expired
                        Me.Close()

                    Case clsLicensing.Register.NotRegistered

                        Me.Close()

                    Case clsLicensing.Register.Registered

                        Dim id As String
                        Dim sValue As String

                        ' On success the five details are saved as encrypted key/value pairs,
                        ' using the same labels that frmLicensingError_Load decrypts and matches.
                        id = cls.DESEncryptString("Company")
                        sValue = cls.DESEncryptString(txtCompany.Text)
                        blnReturn = LicenseInsert(id, sValue)

                        id = cls.DESEncryptString("Address")
                        sValue = cls.DESEncryptString(txtAddress.Text)
                        blnReturn = LicenseInsert(id, sValue)

                        id = cls.DESEncryptString("Contact")
                        sValue = cls.DESEncryptString(txtContactName.Text)
                        blnReturn = LicenseInsert(id, sValue)

                        id = cls.DESEncryptString("Phone")
                        sValue = cls.DESEncryptString(txtPhone.Text)
                        blnReturn = LicenseInsert(id, sValue)

                        id = cls.DESEncryptString("Email")
                        sValue = cls.DESEncryptString(txtEmail.Text)
                        blnReturn = LicenseInsert(id, sValue)

                        ' g_rRegister is replaced by the PC-count check, so the state left for the
                        ' caller can differ from Registered.
                        g_rRegister = lic.CheckNumberOfPCs()

                        Me.Close()

                    Case clsLicensing.Register.Requested

                        Me.Close()

                    Case clsLicensing.Register.Trial

                        g_rRegister = clsLicensing.Register.Trial
                        Me.Close()

                    Case Else

                        Me.Close()

                End Select
            End If

        End If

    End Sub

    Private Sub btn30Trial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30Trial.Click

        Dim lic As New clsLicensing
        Dim cls As New clsSecurity
        ' If optActivation.Value matches none of the three cases, Method keeps the enum's zero
        ' value.
        Dim Method As clsLicensing.Method

        ' Unlike activation, a trial request also requires an email address.
        If String.IsNullOrEmpty(txtCompany.Text) Then
            ' Check to make sure there is a company name
            MsgBox("Error you must fill in company name.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(txtAddress.Text) Then
            ' Check to make sure there is a company address
            MsgBox("Error you must fill in company address.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(txtContactName.Text) Then
            ' Check to make sure there is a company contact
            MsgBox("Error you must fill in company contact name.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(txtPhone.Text) Then
            ' Check to make sure there is a company phone number
            MsgBox("Error you must fill in company contact phone.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(txtEmail.Text) Then
            ' Check to make sure there is a company contact email
            MsgBox("Error you must fill in company contact email.", MsgBoxStyle.OkOnly, "Error Data")
        Else

            Select Case optActivation.Value
                Case "Internet"
                    Method = clsLicensing.Method.Internet
                Case "Fax"
                    Method = clsLicensing.Method.Fax
                Case "Email"
                    Method = clsLicensing.Method.Email
            End Select


            Dim result As Boolean

            ' The company name travels with the request, and details are stored locally only when
            ' RequestLicense returns True. A failed request therefore leaves
            ' g_blnLicRequested-dependent state untouched by this handler.
            result = lic.RequestLicense(Method, True, txtCompany.Text)

            If result = True Then

                Dim id As String
                Dim sValue As String

                id = cls.DESEncryptString("Request 30 days")
                ' The format uses hh, a 12-hour clock with no AM/PM marker, so a request made at
                ' 14:05:09 is stored as 02:05:09, the same text as 02:05:09 in the morning.
                sValue = cls.DESEncryptString(Format(Now, "dd/MM/yyyy hh:mm:ss"))
                result = LicenseInsert(id, sValue)

                ' These pairs use the same labels that frmLicensingError_Load later decrypts to
                ' refill and lock the fields.
                id = cls.DESEncryptString("Company")
                sValue = cls.DESEncryptString(txtCompany.Text)
                result = LicenseInsert(id, sValue)

                id = cls.DESEncryptString("Address")
                sValue = cls.DESEncryptString(txtAddress.Text)
                result = LicenseInsert(id, sValue)

                id = cls.DESEncryptString("Contact")
                sValue = cls.DESEncryptString(txtContactName.Text)
                result = LicenseInsert(id, sValue)

                id = cls.DESEncryptString("Phone")
                sValue = cls.DESEncryptString(txtPhone.Text)
                result = LicenseInsert(id, sValue)

                id = cls.DESEncryptString("Email")
                sValue = cls.DESEncryptString(txtEmail.Text)
                result = LicenseInsert(id, sValue)

                MsgBox("Your request has been sent to Valtatia. You will receive an activation key in your email.")

            End If

        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnGenerateCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateCode.Click
        ' Admin procedure to return license information

        Dim lic As New clsLicensing
        Dim sFile As String

        Dim objOpen As OpenFileDialog
        objOpen = New OpenFileDialog()

        ' Cancelling the dialog does nothing. Otherwise the chosen path is passed to
        ' ValidateLicenseKey, and its result is not used here.
        If objOpen.ShowDialog() = DialogResult.OK Then
            sFile = objOpen.FileName

            lic.ValidateLicenseKey(sFile)

        End If

    End Sub

    Private Sub btnGenerateActiveCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateActiveCode.Click

        Dim cls As New clsSecurity
        Dim bln As Boolean

        ' Any exception from encryption or insertion is swallowed, so an earlier pair can remain
        ' stored without the later ones.
        Try
            Dim id As String
            Dim sValue As String

            id = cls.DESEncryptString("Company")
            sValue = cls.DESEncryptString("Valtatia")
            bln = LicenseInsert(id, sValue)

            ' The trial flag is stored as the encrypted text "1" under the encrypted key
            ' "IsTrial".
            id = cls.DESEncryptString("IsTrial")
            sValue = cls.DESEncryptString("1")
            bln = LicenseInsert(id, sValue)

            id = cls.DESEncryptString("ExpireDate")
            ' CDate parses the literal with the current culture's day/month order before Format
            ' rewrites it as dd/MM/yyyy, so the stored day and month depend on the machine's
            ' regional settings.
            sValue = cls.DESEncryptString(Format(CDate("12/10/2008"), "dd/MM/yyyy"))
            bln = LicenseInsert(id, sValue)

        Catch ex As Exception

        End Try


    End Sub
End Class
