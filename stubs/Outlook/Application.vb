' Stand-in for Outlook's Application object (Microsoft.Office.Interop.Outlook.Application and
' ApplicationClass). There is no Outlook here: "starting" it always works, and the mail items it
' creates are written to an outbox folder (see Outbox.vb) when saved or displayed.

Namespace Microsoft.Office.Interop.Outlook

    Public Interface Application
        Function CreateItem(ByVal ItemType As OlItemType) As Object
        Sub Quit()
    End Interface

    Public Class ApplicationClass
        Implements Application

        ''' <summary>Like the real one, returns the new item typed as Object.</summary>
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object Implements Application.CreateItem
            If ItemType <> OlItemType.olMailItem Then
                Throw New NotSupportedException("Item type " & ItemType.ToString() & " is not supported.")
            End If
            Return New OutboxMailItem()
        End Function

        Public Sub Quit() Implements Application.Quit
        End Sub

    End Class

End Namespace
