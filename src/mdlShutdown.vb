Option Explicit On

Imports System.Diagnostics


Module mdlShutdown

  ''' <summary>
  ''' Stops Windows in its tracks and Shuts down the PC
  ''' </summary>
  Sub ShutdownPC()
    ' Zero-second timeout: shutdown starts at once with no countdown for the user to cancel.
    Process.Start("shutdown", "-s -t 00")
  End Sub

  ''' <summary>
  ''' Stops Windows in its tracks and Reboots the PC
  ''' </summary>
  Sub RestartPC()
    Process.Start("shutdown", "-r -t 00")
  End Sub

  ''' <summary>
  ''' Stops Windows in its tracks and Logs off the user
  ''' </summary>
  Sub LogOffPC()
    Process.Start("shutdown", "-l -t 00")
  End Sub
End Module
