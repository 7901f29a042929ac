' Stand-in for the Infragistics WinForms controls: UltraTabControl, a container with a row of tab
' buttons on top; the selected tab's UltraTabPageControl fills the rest, the others are hidden.
Imports System.ComponentModel
Imports System.Linq
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabControl

    ''' <summary>
    ''' The arguments carry nothing here, unlike the Infragistics class, whose Tab and
    ''' PreviousSelectedTab properties give the newly selected and the previous tab; handlers of
    ''' this stub must read SelectedTab from the control instead.
    ''' </summary>
    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub SelectedTabChangedEventHandler(sender As Object, e As SelectedTabChangedEventArgs)

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Private m_text As String
        Private m_tabPage As UltraTabPageControl
        Private m_visible As Boolean = True

        Public Sub New()
        End Sub

        Friend Property Owner As UltraTabControl
        Public Property Key As String

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(value As String)
                m_text = value
                If Owner IsNot Nothing Then Owner.OnTabsChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                If Owner IsNot Nothing Then Owner.OnTabsChanged()
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return m_tabPage
            End Get
            Set(value As UltraTabPageControl)
                m_tabPage = value
                If Owner IsNot Nothing Then Owner.OnTabsChanged()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If Owner IsNot Nothing AndAlso value Then Owner.SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits KeyedItemsCollection(Of UltraTab)

        Private ReadOnly m_owner As UltraTabControl

        Friend Sub New(owner As UltraTabControl)
            m_owner = owner
        End Sub

        Protected Overrides Function KeyOf(item As UltraTab) As String
            Return item.Key
        End Function

        Protected Overrides Sub Adopt(item As UltraTab)
            item.Owner = m_owner
        End Sub

        Protected Overrides Sub OnChanged()
            m_owner.OnTabsChanged()
        End Sub
    End Class

    ''' <summary>Not a TabControl: the designer adds page panels with Controls.Add, then the tabs.
    ''' The strip of tab buttons is a child panel docked at the top.</summary>
    Public Class UltraTabControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Private Const StripHeight As Integer = 24
        Private ReadOnly m_strip As Panel
        Private ReadOnly m_tabButtons As New Dictionary(Of UltraTab, Button)
        Private m_selected As UltraTab
        Private m_initializing As Boolean
        Private m_sharedPage As UltraTabSharedControlsPage
        Private ReadOnly m_sharedControls As New List(Of Control)

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            m_strip = New Panel() With {.Height = StripHeight, .Dock = DockStyle.Top}
            Controls.Add(m_strip)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection

        Public Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return m_sharedPage
            End Get
            Set(value As UltraTabSharedControlsPage)
                m_sharedPage = value
                If value IsNot Nothing Then value.Visible = False
            End Set
        End Property

        <Browsable(False)>
        Public Property SelectedTab As UltraTab
            Get
                Return m_selected
            End Get
            Set(value As UltraTab)
                SelectTab(value, True)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the same selection as SelectedTab in this stub, unlike the Infragistics
        ''' control, where ActiveTab and SelectedTab are separate properties that can name different
        ''' tabs.
        ''' </summary>
        <Browsable(False)>
        Public Property ActiveTab As UltraTab
            Get
                Return m_selected
            End Get
            Set(value As UltraTab)
                SelectTab(value, True)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            OnTabsChanged()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is UltraTabPageControl OrElse TypeOf e.Control Is UltraTabSharedControlsPage Then
                e.Control.Visible = (m_selected IsNot Nothing AndAlso e.Control Is m_selected.TabPage)
                If e.Control.Visible Then PlacePage(e.Control)
            End If
        End Sub

        Friend Sub OnTabsChanged()
            If m_selected IsNot Nothing AndAlso (Not Tabs.Contains(m_selected) OrElse Not m_selected.Visible) Then m_selected = Nothing
            If m_selected Is Nothing Then
                For Each t In Tabs
                    If t.Visible Then SelectTab(t, False) : Exit For
                Next
            End If
            RebuildStrip()
            ShowSelectedPage()
        End Sub

        Private Sub SelectTab(tab As UltraTab, raise As Boolean)
            If tab IsNot Nothing AndAlso tab.Owner IsNot Me Then Return
            If tab Is m_selected Then Return
            Dim prev = m_selected
            m_selected = tab
            ShowSelectedPage()
            UpdateStripHighlight()
            If raise AndAlso prev IsNot Nothing AndAlso Not m_initializing Then
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs())
            End If
        End Sub

        Private Function DisplayRect() As Rectangle
            Return New Rectangle(1, StripHeight + 1, Math.Max(0, ClientSize.Width - 2), Math.Max(0, ClientSize.Height - StripHeight - 2))
        End Function

        Private Sub PlacePage(page As Control)
            page.Bounds = DisplayRect()
        End Sub

        Private Sub ShowSelectedPage()
            Dim page = If(m_selected Is Nothing, Nothing, m_selected.TabPage)
            ' Shared controls follow the selected page.
            If m_sharedPage IsNot Nothing Then
                For Each c In m_sharedPage.Controls.Cast(Of Control)().ToList()
                    m_sharedControls.Add(c)
                Next
            End If
            For Each t In Tabs
                If t.TabPage IsNot Nothing AndAlso t.TabPage IsNot page Then t.TabPage.Visible = False
            Next
            If page IsNot Nothing Then
                If page.Parent IsNot Me Then Controls.Add(page)
                PlacePage(page)
                page.Visible = True
                page.BringToFront()
                For Each c In m_sharedControls
                    If c.Parent IsNot page Then page.Controls.Add(c)
                    c.BringToFront()
                Next
            End If
        End Sub

        Private Sub RebuildStrip()
            For Each b In m_tabButtons.Values
                m_strip.Controls.Remove(b)
                b.Dispose()
            Next
            m_tabButtons.Clear()
            Dim x = 1
            For Each t In Tabs
                If Not t.Visible Then Continue For
                Dim b As New Button() With {.Text = If(t.Text, ""), .FlatStyle = FlatStyle.Flat, .TabStop = False,
                    .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Height = StripHeight - 2}
                b.MinimumSize = New Size(60, StripHeight - 2)
                b.Location = New Point(x, 2)
                Dim tab = t
                AddHandler b.Click, Sub(s, e) SelectTab(tab, True)
                m_strip.Controls.Add(b)
                m_tabButtons(t) = b
                x += Math.Max(b.PreferredSize.Width, 60) + 2
            Next
            UpdateStripHighlight()
        End Sub

        Private Sub UpdateStripHighlight()
            For Each kv In m_tabButtons
                Dim sel = kv.Key Is m_selected
                kv.Value.BackColor = If(sel, SystemColors.Window, SystemColors.Control)
                kv.Value.Font = New Font(Font, If(sel, FontStyle.Bold, FontStyle.Regular))
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If m_selected IsNot Nothing AndAlso m_selected.TabPage IsNot Nothing Then PlacePage(m_selected.TabPage)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = DisplayRect()
            r.Inflate(1, 1)
            r.Width -= 1 : r.Height -= 1
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
        End Sub

    End Class

End Namespace
