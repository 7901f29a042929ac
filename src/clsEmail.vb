Imports System.ServiceProcess
Imports System.Net.Mail
Imports System.Text


''' <summary>
''' Sends a quote e-mail through the SMTP server in strServer, after making sure the local SMTP
''' service is installed and running. The string fields start as "" so the empty checks below see an
''' empty value, not Nothing.
''' </summary>
Public Class clsEmail
	Enum Error_codes
		No_Error
		No_Service_Installed
		Cant_Start_Service
        No_Email_Address
        Error_Sending_Email
    End Enum
    Private arlAttachments As ArrayList
    Private strAddressFrom As String = ""
    Private strAddressTo As String = ""
    Private strCC As String = ""
    Private strBCC As String = ""
    Private strSubject As String = ""
    Private strBody As String = ""
    Private strPassword As String = ""


	'SUPORTED BY STAND_ALONE APP
	Private strServer As String = ""
    Private strUser As String = ""

    Private arrAttachments() As String
    Private blnAttachment As Boolean
   
	''' <summary>
	''' initializes the mail class based on the supported operation
	''' </summary>
	''' <param name="ConnectionString"></param>
	''' <remarks></remarks>
	Public Sub New(ByVal ConnectionString As String, ByVal strAttachments As String)

	End Sub

	''' <summary>
	''' Sends email;
	''' Checks if the SMTP service is installed
	''' Checks of service is started, if not tries to start it
	''' Bulids the mail message and sends it
	''' </summary>
	''' <returns>error code based on the number and type of error</returns>
	''' <remarks></remarks>
    Public Function SendEmail() As Error_codes
        Dim sbBody As New StringBuilder()
        Dim objSecurity As New clsSecurity

		Dim code As Error_codes
        ' The service check runs first, so a missing or stopped service is reported even when no
        ' recipient is set.
        code = CheckSMTPService()
        If Not code = Error_codes.No_Error Then
            Return code
        End If

        sbBody.Append(strBody)
        sbBody.Append(vbCrLf)

        If String.IsNullOrEmpty(strAddressTo) Then
            code = Error_codes.No_Email_Address
            Return code
        End If

        ' The To address goes in as a string. CC and BCC are each wrapped in a single MailAddress,
        ' so each holds one address.
        Dim objMessage As New MailMessage(Trim(strAddressFrom), Trim(strAddressTo))
        If Not String.IsNullOrEmpty(strCC) Then
            objMessage.CC.Add(New MailAddress(Trim(strCC)))
        End If
        If Not String.IsNullOrEmpty(strBCC) Then
            objMessage.Bcc.Add(New MailAddress(Trim(strBCC)))
        End If
        objMessage.Subject = Trim(strSubject)
        objMessage.Body = sbBody.ToString()
        ' Each entry of arrAttachments is a file path. Attachment opens the file when it is built,
        ' and this happens before the Try below, so a missing path raises to the caller instead of
        ' returning an error code.
        If blnAttachment Then
            arlAttachments = New ArrayList()

            If Not IsNothing(arrAttachments) Then
                For i As Integer = 0 To arrAttachments.Length - 1
                    arlAttachments.Add(New Attachment(arrAttachments(i)))
                Next
            End If

            If Not IsNothing(arlAttachments) Then
                For Each Attachment As Attachment In arlAttachments
                    objMessage.Attachments.Add(Attachment)
                Next
            End If
        End If

        Try
            Dim objSmtpClient As New SmtpClient(strServer)
            ' The stored password is DES-encrypted and is decrypted here, just before the
            ' credentials are built.
            strPassword = objSecurity.DESDecryptString(strPassword)
            objSmtpClient.Credentials = New System.Net.NetworkCredential(strUser, strPassword)
            objSmtpClient.Send(objMessage)
            code = Error_codes.No_Error
        Catch ex As Exception
            code = Error_codes.Error_Sending_Email
		End Try
		
		Return code	
	End Function

	''' <summary>
	''' Checks if SMTP service is installed
	''' if SMTP service is installed checks its status
	''' if SMTP service is not started, tries to start it
	''' </summary>
	''' <returns>error code</returns>
	''' <remarks></remarks>
	Private Function CheckSMTPService() As Error_codes
		Dim serviceControllers() As ServiceController
		Dim selectedController As ServiceController
		Dim code As Error_codes
		Dim foundService As Boolean

		serviceControllers = ServiceController.GetServices()
		selectedController = Nothing
		foundService = False

        For Each selectedController In serviceControllers
			' Compared in lower case, so any casing of the service name matches.
			If selectedController.ServiceName.ToLower() = "smtpsvc" Then
				foundService = True
				Exit For
			End If
		Next  
		If Not foundService Then
			Return Error_codes.No_Service_Installed
		End If

		' If the service is already running, code keeps its default value, which is No_Error
		' because that is the first enum member.
		If Not selectedController.Status = ServiceControllerStatus.Running Then
			Try
				selectedController.Start()
				code = Error_codes.No_Error

			Catch ex As Exception
				code = Error_codes.Cant_Start_Service

			End Try			
		End If

		Return code

	End Function


End Class
