Imports System.Reflection

''' <summary>
''' Test helper: answers the modal dialogs the program opens while a test drives it, as a user
''' would, and records the text of every message box.
''' </summary>
Public Module mdlTestForms

    ''' <summary>
    ''' Runs objAction. Each message box it opens is recorded and answered with enmAnswer; any other
    ''' modal form goes to objOnDialog, which must close it (left open when none is given).
    ''' </summary>
    Public Function RunAnsweringDialogs(ByVal objAction As Action, Optional ByVal enmAnswer As DialogResult = DialogResult.OK, Optional ByVal objOnDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim lstMessages As New List(Of String)
        Dim lstSeen As New List(Of Form)
        Dim tmrWatch As New Timer()
        tmrWatch.Interval = 50
        AddHandler tmrWatch.Tick,
            Sub()
                For Each frmOpen As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not frmOpen.Modal OrElse frmOpen.IsDisposed OrElse lstSeen.Contains(frmOpen) Then Continue For
                    If frmOpen.GetType().Name = "MessageBoxForm" Then
                        lstSeen.Add(frmOpen)
                        lstMessages.Add(CStr(frmOpen.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frmOpen)))
                        frmOpen.DialogResult = enmAnswer
                    ElseIf objOnDialog IsNot Nothing Then
                        lstSeen.Add(frmOpen)
                        objOnDialog(frmOpen)
                    End If
                Next
            End Sub
        tmrWatch.Start()
        Try
            objAction()
        Finally
            tmrWatch.Stop()
            tmrWatch.Dispose()
        End Try
        Return lstMessages
    End Function

    ''' <summary>Calls a form's private handler (a button's Click, an explorer-bar ItemClick...).</summary>
    Public Sub CallHandler(ByVal objForm As Object, ByVal strHandler As String, ByVal e As EventArgs)
        objForm.GetType().GetMethod(strHandler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(objForm, New Object() {objForm, e})
    End Sub

End Module
