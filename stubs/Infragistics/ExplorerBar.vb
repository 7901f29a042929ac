' Stand-in for the Infragistics WinForms controls: UltraExplorerBar, a scrolling panel that shows
' each visible group as a header and its visible items as clickable entries.
Imports System.ComponentModel
Imports System.Linq
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum UltraExplorerBarStyle
        ExplorerBar = 0
        ''' <summary>
        ''' In this stub, Listbar style differs from ExplorerBar style only because its groups never
        ''' fold. Every visible group's items stay on screen at once, whereas the Infragistics
        ''' Listbar shows the items of the selected group only.
        ''' </summary>
        Listbar = 1
    End Enum

    Public Enum GroupStyle
        LargeImages = 1
        LargeImagesWithText = 2
        LargeImagesWithTextBelow = 3
        SmallImagesWithText = 4
        Text = 5
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs

        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As UltraExplorerBarItem
    End Class

    Public Class GroupEventArgs
        Inherits EventArgs

        Public Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub

        Public ReadOnly Property Group As UltraExplorerBarGroup
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemEventArgs)
    Public Delegate Sub GroupClickEventHandler(sender As Object, e As GroupEventArgs)

    ''' <summary>Holds one Appearance; tells its owner when it (or its contents) change.</summary>
    Public Class AppearanceHolder
        Friend Event Changed As EventHandler
        Private m_appearance As Appearance

        Public Property Appearance As Appearance
            Get
                If m_appearance Is Nothing Then Me.Appearance = New Appearance()
                Return m_appearance
            End Get
            Set(value As Appearance)
                If m_appearance IsNot Nothing Then RemoveHandler m_appearance.Changed, AddressOf OnChanged
                m_appearance = value
                If m_appearance IsNot Nothing Then AddHandler m_appearance.Changed, AddressOf OnChanged
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return m_appearance
            End Get
        End Property

        Private Sub OnChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ItemSettings
        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler AppearancesLarge.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
            AddHandler AppearancesSmall.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property AppearancesLarge As New AppearanceHolder()
        Public ReadOnly Property AppearancesSmall As New AppearanceHolder()
        Public Property ShowToolTips As DefaultableBoolean
    End Class

    Public Class GroupSettings
        Public Property Style As GroupStyle
    End Class

    Public Class UltraExplorerBarItem
        Private m_text As String
        Private m_visible As Boolean = True
        Private m_checked As Boolean

        Public Sub New()
            AddHandler Settings.Changed, Sub(s, e) Notify()
        End Sub

        Friend Property Owner As UltraExplorerBarGroup

        Public ReadOnly Property Group As UltraExplorerBarGroup
            Get
                Return Owner
            End Get
        End Property

        Public ReadOnly Property Settings As New ItemSettings()

        Public Property Key As String

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(value As String)
                m_text = value
                Notify()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                Notify()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(value As Boolean)
                m_checked = value
                Notify()
            End Set
        End Property

        Private Sub Notify()
            Dim bar = If(Owner Is Nothing, Nothing, Owner.Owner)
            If bar IsNot Nothing Then bar.OnItemChanged(Me)
        End Sub
    End Class

    Public Class UltraExplorerBarGroup
        Private m_text As String
        Private m_visible As Boolean = True
        Private m_expanded As Boolean = True

        Public Sub New()
            Items = New UltraExplorerBarItemsCollection(Me)
        End Sub

        Friend Property Owner As UltraExplorerBar
        Public ReadOnly Property Items As UltraExplorerBarItemsCollection

        Public Property Key As String

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(value As String)
                m_text = value
                Notify()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                Notify()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return m_expanded
            End Get
            Set(value As Boolean)
                m_expanded = value
                Notify()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedGroup Is Me
            End Get
            Set(value As Boolean)
                If Owner Is Nothing Then Return
                If value Then
                    Owner.SelectedGroup = Me
                ElseIf Owner.SelectedGroup Is Me Then
                    Owner.SelectedGroup = Nothing
                End If
            End Set
        End Property

        Friend Sub Notify()
            If Owner IsNot Nothing Then Owner.OnStructureChanged()
        End Sub
    End Class

    Public Class UltraExplorerBarItemsCollection
        Inherits KeyedItemsCollection(Of UltraExplorerBarItem)

        Private ReadOnly m_group As UltraExplorerBarGroup

        Friend Sub New(group As UltraExplorerBarGroup)
            m_group = group
        End Sub

        Protected Overrides Function KeyOf(item As UltraExplorerBarItem) As String
            Return item.Key
        End Function

        Protected Overrides Sub Adopt(item As UltraExplorerBarItem)
            item.Owner = m_group
        End Sub

        Protected Overrides Sub OnChanged()
            m_group.Notify()
        End Sub
    End Class

    Public Class UltraExplorerBarGroupsCollection
        Inherits KeyedItemsCollection(Of UltraExplorerBarGroup)

        Private ReadOnly m_bar As UltraExplorerBar

        Friend Sub New(bar As UltraExplorerBar)
            m_bar = bar
        End Sub

        Protected Overrides Function KeyOf(item As UltraExplorerBarGroup) As String
            Return item.Key
        End Function

        Protected Overrides Sub Adopt(item As UltraExplorerBarGroup)
            item.Owner = m_bar
        End Sub

        Protected Overrides Sub OnChanged()
            m_bar.OnStructureChanged()
        End Sub
    End Class

    ''' <summary>Both styles list each visible group (a header button) followed by its visible
    ''' items (buttons with image and text). ExplorerBar style folds a group whose Expanded is
    ''' False; the selected group's header is highlighted.</summary>
    Public Class UltraExplorerBar
        Inherits UserControl
        Implements ISupportInitialize

        Public Event ItemClick As ItemClickEventHandler
        Public Event GroupClick As GroupClickEventHandler

        Private m_selectedGroup As UltraExplorerBarGroup
        Private m_initializing As Boolean
        Private m_style As UltraExplorerBarStyle = UltraExplorerBarStyle.ExplorerBar
        Private m_imageSizeLarge As New Size(32, 32)
        Private ReadOnly m_itemButtons As New Dictionary(Of UltraExplorerBarItem, Button)
        Private ReadOnly m_groupButtons As New Dictionary(Of UltraExplorerBarGroup, Button)
        Private ReadOnly m_toolTip As New ToolTip()

        Public Sub New()
            Groups = New UltraExplorerBarGroupsCollection(Me)
            AutoScroll = True
            BackColor = Color.FromArgb(214, 223, 247)
        End Sub

        Public ReadOnly Property Groups As UltraExplorerBarGroupsCollection
        Public ReadOnly Property GroupSettings As New GroupSettings()
        Public ReadOnly Property ItemSettings As New ItemSettings()
        ''' <summary>
        ''' In this stub, setting ImageSizeSmall does not resize the item buttons already on screen.
        ''' The new size takes effect at the next rebuild, unlike ImageSizeLarge, which rebuilds at
        ''' once. The Infragistics control redraws when either size changes.
        ''' </summary>
        Public Property ImageSizeSmall As Size = New Size(16, 16)

        Public Property ImageSizeLarge As Size
            Get
                Return m_imageSizeLarge
            End Get
            Set(value As Size)
                m_imageSizeLarge = value
                OnStructureChanged()
            End Set
        End Property

        Public Property Style As UltraExplorerBarStyle
            Get
                Return m_style
            End Get
            Set(value As UltraExplorerBarStyle)
                m_style = value
                OnStructureChanged()
            End Set
        End Property

        <Browsable(False)>
        Public Property SelectedGroup As UltraExplorerBarGroup
            Get
                Return m_selectedGroup
            End Get
            Set(value As UltraExplorerBarGroup)
                m_selectedGroup = value
                If value IsNot Nothing AndAlso m_style = UltraExplorerBarStyle.ExplorerBar Then value.Expanded = True
                UpdateGroupHighlight()
                If value IsNot Nothing Then
                    Dim b As Button = Nothing
                    If m_groupButtons.TryGetValue(value, b) Then
                        Try
                            ScrollControlIntoView(b)
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            Rebuild()
        End Sub

        Friend Sub OnStructureChanged()
            If Not m_initializing Then Rebuild()
        End Sub

        Friend Sub OnItemChanged(item As UltraExplorerBarItem)
            Dim b As Button = Nothing
            If m_initializing Then Return
            If m_itemButtons.TryGetValue(item, b) AndAlso item.Visible AndAlso b.Text = If(item.Text, "") Then
                StyleItemButton(item, b)
            Else
                Rebuild()
            End If
        End Sub

        ''' <summary>
        ''' This stub uses GroupSettings.Style only to choose between large and small layout. Text
        ''' style still shows each item's image at ImageSizeSmall, whereas Infragistics Text style
        ''' shows the items as text only.
        ''' </summary>
        Private Function IsLargeStyle() As Boolean
            Return GroupSettings.Style <> GroupStyle.SmallImagesWithText AndAlso GroupSettings.Style <> GroupStyle.Text
        End Function

        Private Function ItemImage(item As UltraExplorerBarItem) As Image
            Dim a = item.Settings.AppearancesLarge.AppearanceIfSet
            If a Is Nothing OrElse a.ImageAsImage Is Nothing Then a = item.Settings.AppearancesSmall.AppearanceIfSet
            If a Is Nothing OrElse a.ImageAsImage Is Nothing Then a = ItemSettings.AppearancesLarge.AppearanceIfSet
            If a Is Nothing Then Return Nothing
            Return a.ImageAsImage
        End Function

        Private Sub StyleItemButton(item As UltraExplorerBarItem, b As Button)
            b.Text = If(item.Text, "")
            Dim img = ItemImage(item)
            Dim large = IsLargeStyle()
            Dim sz = If(large, m_imageSizeLarge, ImageSizeSmall)
            If b.Image IsNot Nothing Then
                Dim old = b.Image
                b.Image = Nothing
                old.Dispose()
            End If
            If img IsNot Nothing AndAlso sz.Width > 0 AndAlso sz.Height > 0 Then
                Try
                    b.Image = New Bitmap(img, sz)
                Catch ex As Exception
                End Try
            End If
            If large Then
                b.TextImageRelation = TextImageRelation.ImageAboveText
                b.ImageAlign = ContentAlignment.TopCenter
                b.TextAlign = ContentAlignment.BottomCenter
                b.Height = If(b.Image IsNot Nothing, sz.Height + 26, 28)
            Else
                b.TextImageRelation = TextImageRelation.ImageBeforeText
                b.ImageAlign = ContentAlignment.MiddleLeft
                b.TextAlign = ContentAlignment.MiddleLeft
                b.Height = Math.Max(24, sz.Height + 6)
            End If
            Dim a = item.Settings.AppearancesLarge.AppearanceIfSet
            ' This stub never paints ImageBackground. An item whose large appearance has any
            ' ImageBackground set only gets the same yellow fill as a checked item. The
            ' Infragistics Appearance draws that image behind the item.
            Dim highlighted = item.Checked OrElse (a IsNot Nothing AndAlso a.ImageBackground IsNot Nothing)
            b.BackColor = If(highlighted, Color.FromArgb(255, 231, 162), Color.Transparent)
            If ItemSettings.ShowToolTips <> DefaultableBoolean.False Then m_toolTip.SetToolTip(b, b.Text)
        End Sub

        Private Sub UpdateGroupHighlight()
            For Each kv In m_groupButtons
                kv.Value.BackColor = If(kv.Key Is m_selectedGroup, Color.FromArgb(255, 210, 120), Color.FromArgb(120, 150, 210))
            Next
        End Sub

        ''' <summary>Recreates the header and item buttons from the groups and items.</summary>
        Private Sub Rebuild()
            SuspendLayout()
            For Each c In Controls.Cast(Of Control)().ToList()
                Controls.Remove(c)
                c.Dispose()
            Next
            m_itemButtons.Clear()
            m_groupButtons.Clear()
            For Each g In Groups
                If Not g.Visible Then Continue For
                Dim hb As New Button() With {.Text = If(g.Text, ""), .FlatStyle = FlatStyle.Flat,
                    .TextAlign = ContentAlignment.MiddleLeft, .Height = 26, .ForeColor = Color.White,
                    .Font = New Font(Font, FontStyle.Bold), .Tag = g, .TabStop = False}
                hb.FlatAppearance.BorderSize = 0
                Dim grp = g
                AddHandler hb.Click, Sub(s, e) OnGroupHeaderClick(grp)
                Controls.Add(hb)
                m_groupButtons(g) = hb
                If m_style = UltraExplorerBarStyle.ExplorerBar AndAlso Not g.Expanded Then Continue For
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    Dim ib As New Button() With {.FlatStyle = FlatStyle.Flat, .Tag = it, .TabStop = False}
                    ib.FlatAppearance.BorderSize = 0
                    StyleItemButton(it, ib)
                    Dim item = it
                    AddHandler ib.Click, Sub(s, e) OnItemButtonClick(item)
                    Controls.Add(ib)
                    m_itemButtons(it) = ib
                Next
            Next
            UpdateGroupHighlight()
            ArrangeButtons()
            ResumeLayout(True)
        End Sub

        Private Sub ArrangeButtons()
            Dim total = 2
            For Each c As Control In Controls
                total += c.Height + If(TypeOf c.Tag Is UltraExplorerBarGroup, 2, 1)
            Next
            ' Leave room for the vertical scroll bar so no horizontal one appears.
            Dim avail = Width - If(BorderStyle = BorderStyle.None, 0, 4)
            If total > Height Then avail -= SystemInformation.VerticalScrollBarWidth
            Dim y = 2 + AutoScrollPosition.Y
            Dim w = Math.Max(20, avail - 4)
            For Each c As Control In Controls
                c.SetBounds(2, y, w, c.Height)
                y += c.Height + If(TypeOf c.Tag Is UltraExplorerBarGroup, 2, 1)
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            ArrangeButtons()
        End Sub

        Private Sub OnGroupHeaderClick(g As UltraExplorerBarGroup)
            If m_style = UltraExplorerBarStyle.ExplorerBar AndAlso m_selectedGroup Is g Then
                g.Expanded = Not g.Expanded
            End If
            SelectedGroup = g
            RaiseEvent GroupClick(Me, New GroupEventArgs(g))
        End Sub

        Private Sub OnItemButtonClick(item As UltraExplorerBarItem)
            If item.Group IsNot Nothing AndAlso m_selectedGroup IsNot item.Group Then
                m_selectedGroup = item.Group
                UpdateGroupHighlight()
            End If
            RaiseEvent ItemClick(Me, New ItemEventArgs(item))
        End Sub

    End Class

End Namespace
