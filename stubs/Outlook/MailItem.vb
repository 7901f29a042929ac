' Stand-in for Outlook's MailItem, Recipients and Attachments (Microsoft.Office.Interop.Outlook).
' Save and Display write the draft to its own folder under the outbox (Outbox.vb): message.eml
' with the headers and the body, and a copy of each attached file beside it.

Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Outlook

    Public Interface MailItem
        Property [To]() As String
        Property Subject() As String
        Property BodyFormat() As OlBodyFormat
        Property HTMLBody() As String
        Property Importance() As OlImportance
        Property ReadReceiptRequested() As Boolean
        ReadOnly Property Recipients() As Recipients
        ReadOnly Property Attachments() As Attachments
        Sub Save()
        Sub Display(Optional ByVal Modal As Object = Nothing)
    End Interface

    ''' <summary>The recipients of a mail item: the addresses in its To line.</summary>
    Public Class Recipients
        Private ReadOnly m_miItem As OutboxMailItem

        Friend Sub New(ByVal miItem As OutboxMailItem)
            m_miItem = miItem
        End Sub

        ''' <summary>True when every address in the To line looks like an e-mail address.</summary>
        Public Function ResolveAll() As Boolean
            Dim blnAll As Boolean = True
            For Each strAddress As String In If(m_miItem.To, "").Split(";"c)
                If strAddress.Trim().Length > 0 AndAlso Not strAddress.Contains("@") Then blnAll = False
            Next
            Return blnAll
        End Function
    End Class

    ''' <summary>The attached files of a mail item. Like Outlook, Add takes a copy of the file at once.</summary>
    Public Class Attachments
        Friend ReadOnly Files As New List(Of KeyValuePair(Of String, Byte()))

        Friend Sub New()
        End Sub

        Public Sub Add(ByVal Source As Object)
            Dim strPath As String = Convert.ToString(Source)
            If String.IsNullOrEmpty(strPath) OrElse Not File.Exists(strPath) Then
                Throw New FileNotFoundException("Cannot find this file. Verify the path and file name are correct.", strPath)
            End If
            Files.Add(New KeyValuePair(Of String, Byte())(Path.GetFileName(strPath), File.ReadAllBytes(strPath)))
        End Sub
    End Class

    ''' <summary>The mail item CreateItem returns.</summary>
    Public NotInheritable Class OutboxMailItem
        Implements MailItem

        Private ReadOnly m_objRecipients As Recipients
        Private ReadOnly m_objAttachments As New Attachments()
        ' The folder this draft is written to, chosen on the first Save or Display.
        Private m_strFolder As String

        Friend Sub New()
            m_objRecipients = New Recipients(Me)
        End Sub

        Public Property [To]() As String Implements MailItem.To
        Public Property Subject() As String Implements MailItem.Subject
        Public Property BodyFormat() As OlBodyFormat = OlBodyFormat.olFormatPlain Implements MailItem.BodyFormat
        Public Property HTMLBody() As String Implements MailItem.HTMLBody
        Public Property Importance() As OlImportance = OlImportance.olImportanceNormal Implements MailItem.Importance
        Public Property ReadReceiptRequested() As Boolean Implements MailItem.ReadReceiptRequested

        Public ReadOnly Property Recipients() As Recipients Implements MailItem.Recipients
            Get
                Return m_objRecipients
            End Get
        End Property

        Public ReadOnly Property Attachments() As Attachments Implements MailItem.Attachments
            Get
                Return m_objAttachments
            End Get
        End Property

        ''' <summary>Writes the draft to the outbox.</summary>
        Public Sub Save() Implements MailItem.Save
            WriteToOutbox()
        End Sub

        ''' <summary>There is no window to show here: writes the draft to the outbox, like Save.</summary>
        Public Sub Display(Optional ByVal Modal As Object = Nothing) Implements MailItem.Display
            WriteToOutbox()
        End Sub

        Private Sub WriteToOutbox()
            If m_strFolder Is Nothing Then
                m_strFolder = Outbox.NewMessageFolder(Subject)
            End If
            Directory.CreateDirectory(m_strFolder)

            Dim sb As New StringBuilder
            sb.Append("Date: ").Append(DateTime.Now.ToString("ddd, dd MMM yyyy HH:mm:ss ", CultureInfo.InvariantCulture)).Append(DateTime.Now.ToString("zzz", CultureInfo.InvariantCulture).Replace(":", "")).Append(vbCrLf)
            sb.Append("To: ").Append(If([To], "")).Append(vbCrLf)
            sb.Append("Subject: ").Append(If(Subject, "")).Append(vbCrLf)
            sb.Append("Importance: ").Append(If(Importance = OlImportance.olImportanceHigh, "High", "Normal")).Append(vbCrLf)
            sb.Append("X-Priority: ").Append(If(Importance = OlImportance.olImportanceHigh, "1", "3")).Append(vbCrLf)
            sb.Append("X-Read-Receipt-Requested: ").Append(If(ReadReceiptRequested, "Yes", "No")).Append(vbCrLf)
            For Each kvFile As KeyValuePair(Of String, Byte()) In m_objAttachments.Files
                sb.Append("X-Attachment: ").Append(kvFile.Key).Append(vbCrLf)
            Next
            sb.Append("MIME-Version: 1.0").Append(vbCrLf)
            sb.Append("Content-Type: ").Append(If(BodyFormat = OlBodyFormat.olFormatHTML, "text/html", "text/plain")).Append("; charset=utf-8").Append(vbCrLf)
            sb.Append("Content-Transfer-Encoding: 8bit").Append(vbCrLf)
            sb.Append(vbCrLf)
            sb.Append(If(HTMLBody, ""))

            File.WriteAllText(Path.Combine(m_strFolder, "message.eml"), sb.ToString(), New UTF8Encoding(False))
            For Each kvFile As KeyValuePair(Of String, Byte()) In m_objAttachments.Files
                File.WriteAllBytes(Path.Combine(m_strFolder, kvFile.Key), kvFile.Value)
            Next
        End Sub

    End Class

End Namespace
