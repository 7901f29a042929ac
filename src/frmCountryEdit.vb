' Collects a new country code and name, checks them, and inserts the pair into the database. The
' save button runs ValidateForm first. Only when it returns True is the country inserted and the
' dialog closed with an OK result. Validation rejects empty fields and exact matches against
' existing codes or names, then focuses and selects the box to correct.
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing.Imaging
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaQuoteBusinessFramework

Public Class frmCountryEdit

#Region " Event Handlers "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Returns False at the first failed check or on any exception, leaving focus on the box to
    ''' correct. Returns True only when all four checks pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Try

            If String.IsNullOrEmpty(txtCountryCode.Text) = True Then
                MsgBox("Please enter a country code.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Missing Data")
                txtCountryCode.Focus()
                txtCountryCode.SelectAll()
                Return False
            End If

            If String.IsNullOrEmpty(txtCountryName.Text) = True Then
                MsgBox("Please enter a country name.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Missing Data")
                txtCountryName.Focus()
                txtCountryName.SelectAll()
                Return False
            End If

            Dim ds As DataSet = clsDatabaseFunctions.CountryGetDataset(txtCountryCode.Text, "")
            ' Each returned row is compared with the typed code, so only an exact match counts as
            ' a duplicate.
            For Each dtr As DataRow In ds.Tables(0).Rows
                If dtr("CountryCode") = txtCountryCode.Text Then
                    MsgBox("An entry with this code already exists.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Duplicate Entry")
                    txtCountryCode.Focus()
                    txtCountryCode.SelectAll()
                    Return False
                End If
            Next

            ' Repeats the duplicate check for the name, searching with an empty code instead.
            ds = clsDatabaseFunctions.CountryGetDataset("", txtCountryName.Text)
            For Each dtr As DataRow In ds.Tables(0).Rows
                If dtr("CountryName") = txtCountryName.Text Then
                    MsgBox("An entry with this name already exists.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Duplicate Entry")
                    txtCountryName.Focus()
                    txtCountryName.SelectAll()
                    Return False
                End If
            Next

        Catch ex As Exception
            ExceptionHandler(ex)
            Return False
        End Try

        Return True

    End Function

#End Region

#Region " User Interface "

#End Region

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try

            If ValidateForm() = True Then
                clsDatabaseFunctions.CountryInsert(txtCountryCode.Text, txtCountryName.Text)
                ' Setting DialogResult closes a dialog shown with ShowDialog and tells the caller
                ' a row was added. If validation fails, the form stays open for correction.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As System.Exception
            ExceptionHandler(ex)
        End Try

    End Sub

End Class
