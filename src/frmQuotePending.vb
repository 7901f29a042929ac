''' <summary>
''' A form that wires its load event and search button click to handlers that currently run no code.
''' </summary>
Public Class frmQuotePending

    Private Sub frmQuotePending_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

    End Sub
End Class
