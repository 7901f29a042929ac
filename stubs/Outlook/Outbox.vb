' Part of the Outlook stand-in (Microsoft.Office.Interop.Outlook): where saved drafts go.
' The outbox folder is the environment variable OUTLOOK_OUTBOX, else
' <local application data>/OutlookStandIn/Outbox.
' Each draft gets its own subfolder, named by time and subject.

Imports System.IO
Imports System.Threading

Namespace Microsoft.Office.Interop.Outlook

    Friend NotInheritable Class Outbox

        Public Const EnvironmentVariableName As String = "OUTLOOK_OUTBOX"

        Private Shared s_intCount As Integer

        Private Sub New()
        End Sub

        Public Shared Function FolderPath() As String
            Dim strFolder As String = Environment.GetEnvironmentVariable(EnvironmentVariableName)
            If String.IsNullOrEmpty(strFolder) Then
                strFolder = Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "OutlookStandIn"), "Outbox")
            End If
            Return strFolder
        End Function

        ''' <summary>A new, unused folder for one draft: "yyyyMMdd-HHmmss-fff-n_Subject" (spaces as "_").</summary>
        Public Shared Function NewMessageFolder(ByVal strSubject As String) As String
            Dim strName As String = If(strSubject, "").Trim()
            For Each c As Char In Path.GetInvalidFileNameChars()
                strName = strName.Replace(c, "_"c)
            Next
            strName = strName.Replace(" "c, "_"c)
            If strName.Length > 60 Then strName = strName.Substring(0, 60)

            Dim strStamp As String = DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Interlocked.Increment(s_intCount).ToString()
            Return Path.Combine(FolderPath(), If(strName.Length = 0, strStamp, strStamp & "_" & strName))
        End Function

    End Class

End Namespace
