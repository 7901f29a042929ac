' Stand-in for the Infragistics WinForms controls: Infragistics.Win.Misc (label, button, group
' box, desktop alert), written over standard WinForms for this program only.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    ''' <summary>
    ''' Rebuilds a few Infragistics.Win.Misc controls on plain WinForms. UltraLabel copies only fore
    ''' and back colour, horizontal alignment and image onto a Label, not the whole appearance the
    ''' library renders. UltraDesktopAlert opens its own small form on each Show and closes any that
    ''' are still open on Dispose.
    ''' </summary>
    Public Class UltraLabel
        Inherits Label

        Private m_appearance As Appearance

        Public Property Appearance As Appearance
            Get
                If m_appearance Is Nothing Then Me.Appearance = New Appearance()
                Return m_appearance
            End Get
            Set(value As Appearance)
                If m_appearance IsNot Nothing Then RemoveHandler m_appearance.Changed, AddressOf ApplyAppearance
                m_appearance = value
                If m_appearance IsNot Nothing Then AddHandler m_appearance.Changed, AddressOf ApplyAppearance
                ApplyAppearance(Nothing, EventArgs.Empty)
            End Set
        End Property

        Private Sub ApplyAppearance(sender As Object, e As EventArgs)
            If m_appearance Is Nothing Then Return
            If Not m_appearance.ForeColor.IsEmpty Then ForeColor = m_appearance.ForeColor
            If Not m_appearance.BackColor.IsEmpty Then BackColor = m_appearance.BackColor
            If m_appearance.TextHAlign <> HAlign.Default Then TextAlign = Appearance.ToContentAlignment(m_appearance.TextHAlign)
            If m_appearance.ImageAsImage IsNot Nothing Then Image = m_appearance.ImageAsImage
        End Sub
    End Class

    ''' <summary>A Button: IButtonControl, so DialogResult and Accept/CancelButton work as usual.</summary>
    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraDesktopAlertButton
        Public Property Appearance As Appearance = New Appearance()
        Public Property Key As String
        Public Property ToolTipText As String
    End Class

    Public Class UltraDesktopAlertButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraDesktopAlertButton)

        Public Sub AddRange(buttons As UltraDesktopAlertButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    Public Class UltraDesktopAlertWindowInfo
        Friend Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Empty here, so a handler cannot tell which alert button or window raised the click; the
    ''' library's args identify the button.
    ''' </summary>
    Public Class AlertButtonClickedEventArgs
        Inherits EventArgs

        Friend Sub New()
        End Sub
    End Class

    Public Class DesktopAlertLinkClickedEventArgs
        Inherits EventArgs

        Friend Sub New()
        End Sub
    End Class

    Public Delegate Sub AlertButtonClickedEventHandler(sender As Object, e As AlertButtonClickedEventArgs)
    Public Delegate Sub DesktopAlertLinkClickedEventHandler(sender As Object, e As DesktopAlertLinkClickedEventArgs)

    ''' <summary>Show opens a small topmost window at the bottom right of the screen with the
    ''' caption, the text as a link, and one button per AlertButtons entry.</summary>
    Public Class UltraDesktopAlert
        Inherits Component
        Implements ISupportInitialize

        Public Event AlertButtonClicked As AlertButtonClickedEventHandler
        Public Event DesktopAlertLinkClicked As DesktopAlertLinkClickedEventHandler

        Private ReadOnly m_open As New List(Of Form)

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property AlertButtons As New UltraDesktopAlertButtonsCollection()
        ''' <summary>
        ''' Show never reads AllowMove, ButtonStyle or DropDownButtonVisible, so setting them does
        ''' not change the alert window, unlike the library.
        ''' </summary>
        Public Property AllowMove As DefaultableBoolean
        Public Property AutoClose As DefaultableBoolean
        Public Property AutoCloseDelay As Integer = 5000
        Public Property ButtonImageSize As Size = New Size(16, 16)
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property DropDownButtonVisible As DefaultableBoolean

        Public Function Show(caption As String, text As String) As UltraDesktopAlertWindowInfo
            Dim f As New Form()
            f.FormBorderStyle = FormBorderStyle.FixedToolWindow
            f.ShowInTaskbar = False
            f.TopMost = True
            f.StartPosition = FormStartPosition.Manual
            f.Text = caption
            f.ClientSize = New Size(280, 90)
            Dim info As New UltraDesktopAlertWindowInfo()

            Dim lblCaption As New Label() With {.Text = caption, .Font = New Font(f.Font, FontStyle.Bold),
                .Location = New Point(8, 6), .AutoSize = True}
            Dim lnk As New LinkLabel() With {.Text = text, .Location = New Point(8, 28), .Size = New Size(264, 30)}
            AddHandler lnk.LinkClicked, Sub(s, e)
                                            RaiseEvent DesktopAlertLinkClicked(Me, New DesktopAlertLinkClickedEventArgs())
                                            f.Close()
                                        End Sub
            f.Controls.Add(lblCaption)
            f.Controls.Add(lnk)
            Dim x As Integer = 8
            For Each b In AlertButtons
                Dim btn As New Button() With {.Location = New Point(x, 60), .Size = New Size(28, 26)}
                Dim img = If(b.Appearance IsNot Nothing, b.Appearance.ImageAsImage, Nothing)
                If img IsNot Nothing Then btn.Image = New Bitmap(img, ButtonImageSize) Else btn.Text = "..."
                Dim tip As New ToolTip()
                If b.ToolTipText IsNot Nothing Then tip.SetToolTip(btn, b.ToolTipText)
                AddHandler btn.Click, Sub(s, e)
                                          RaiseEvent AlertButtonClicked(Me, New AlertButtonClickedEventArgs())
                                          f.Close()
                                      End Sub
                f.Controls.Add(btn)
                x += 32
            Next
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - f.Height - 8)
            If AutoClose <> DefaultableBoolean.False AndAlso AutoCloseDelay > 0 Then
                Dim t As New Timer() With {.Interval = AutoCloseDelay}
                AddHandler t.Tick, Sub(s, e)
                                       t.Stop()
                                       t.Dispose()
                                       If Not f.IsDisposed Then f.Close()
                                   End Sub
                t.Start()
            End If
            m_open.Add(f)
            AddHandler f.FormClosed, Sub(s, e) m_open.Remove(f)
            f.Show()
            Return info
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each f In m_open.ToArray()
                    f.Close()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
