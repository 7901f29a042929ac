' Keeps the side explorer bar's selected group in step with where the user is working on the quote
' form, and hides the status message once a description is edited. The grid and
' section-description handlers choose group 1 or 2 from the active tab's key, while the
' conversion-date and verbal-quote controls select group 0. All of this works through the
' tabQuote, uebQuote and lblQuoteMsg controls declared here.
Imports ValtatiaQuoteBusinessFramework
Imports ValtatiaQuoteBusinessFramework.Core
Imports ValtatiaQuoteBusinessFramework.BC
Imports ValtatiaQuoteBusinessFramework.BC.Template
Imports System.Data.SqlClient
Imports System.Runtime.Remoting
Imports Cyrofen.Enums.Templates
Imports ExtensionMethods
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Cyrofen.Extensions
Imports ValtatiaQuoteBusinessFramework.Helpers

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabQuote As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents lblQuoteMsg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents uebQuote As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#Region "Largely cosmetic code"

    ''' <summary>
    ''' Both description handlers call this, so any edit dismisses the current status message.
    ''' </summary>
    Private Sub HideStatus()
        lblQuoteMsg.Visible = False
    End Sub

    Private Sub txtSectionDesc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSectionDesc.ValueChanged

        HideStatus()

        ' Keys are compared exactly, case included; on any other tab no group is selected.
        Dim currentTab As String = tabQuote.ActiveTab.Key

        If currentTab = "Items" Then
            ' Groups are picked by position, Items to 1 and Followup to 2, so reordering the
            ' explorer bar's groups changes which panel is shown.
            uebQuote.Groups(1).Selected = True
        ElseIf currentTab = "Followup" Then
            uebQuote.Groups(2).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Repeats the tab-to-group mapping used for the section description and in AfterCellActivate,
    ''' so a change to it must be made in all three.
    ''' </summary>
    Private Sub dgItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgItems.Click
        Dim currentTab As String = tabQuote.ActiveTab.Key

        If currentTab = "Items" Then
            uebQuote.Groups(1).Selected = True
        ElseIf currentTab = "Followup" Then
            uebQuote.Groups(2).Selected = True
        End If

    End Sub

    Private Sub dgItems_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgItems.AfterCellActivate

        Dim currentTab As String = tabQuote.ActiveTab.Key
        If currentTab = "Items" Then
            uebQuote.Groups(1).Selected = True
        ElseIf currentTab = "Followup" Then
            uebQuote.Groups(2).Selected = True
        End If

    End Sub

#End Region

    Private Sub txtQuoteDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuoteDescription.TextChanged
        HideStatus()
    End Sub

    Private Sub cmbEstConversionDate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEstConversionDate.Enter
        ' Enter fires only as focus arrives, so the MouseClick handler below also covers clicks on
        ' an already focused date control.
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub chkQuoteIsVerbal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkQuoteIsVerbal.GotFocus
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub cmbEstConversionDate_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEstConversionDate.MouseClick
        uebQuote.Groups(0).Selected = True
    End Sub

End Class
