' Lets the user type a server name and then either test a connection to the quotation catalog or
' save it as the program's connection. The test handler only opens and closes a connection and
' reports the outcome. The open handler sets the global connection string, writes the same string
' to the application settings, backs up the configuration and then shows the restart screen.
Imports System.Data.SqlClient
Imports ApplicationVariables

Public Class frmQuoteDatabaseSetup
    Private strConnection As String

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        strConnection = "Data Source=" & txtServerName.Text & ";" & _
                  "Initial Catalog=CyrofenQuotationSystem;" & _
                      "Persist Security Info=False;" & _
                      "User ID=sa;" & _
                      "Password=<password>"

        Dim conn As SqlConnection
        Try
            conn = New SqlConnection(strConnection)
            conn.Open()
            MsgBox("Connection Successful")
        Catch ex As Exception
            MsgBox("Connection Failure")
        Finally
            ' If the SqlConnection constructor throws on a malformed string, conn stays Nothing,
            ' and this check keeps Close from being called on it.
            If conn IsNot Nothing Then
                conn.Close()
            End If
        End Try
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        g_strConnectionString = "Data Source=" & txtServerName.Text & ";" & _
                "Initial Catalog=CyrofenQuotationSystem;" & _
                      "Persist Security Info=False;" & _
                      "User ID=sa;" & _
                      "Password=<password>"
        ' The string is stored under this settings key so that it is still there after the restart
        ' the message below asks for.
        clsAppconfigSettings.WriteSetting("ExistcoGenericConnectionString", "Data Source=" & txtServerName.Text & ";" & _
              "Initial Catalog=CyrofenQuotationSystem;" & _
                    "Persist Security Info=False;" & _
                    "User ID=sa;" & _
                    "Password=<password>")
        ' The backup runs after the write, so the copy made for the application folder already
        ' holds the new connection string.
        BackUpConfig(g_strApplicationFolderName)
        MessageBox.Show("Database Settings has been changed. You must restart program to apply", "Database Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Dim restartScreen As New frmRestartScreen
        restartScreen.ShowDialog()
    End Sub

End Class
