<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemSelect
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TitleAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GroupByBoxAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GroupByBoxPromptAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ActiveCellAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ActiveRowAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CardAreaAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CellAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GradientAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RowAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TemplateAddRowAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TitleAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GroupByBoxAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GroupByBoxPromptAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ActiveCellAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ActiveRowAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CardAreaAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CellAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GradientAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RowAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TemplateAddRowAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemSelect))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.gridNav = New ucGridNavigation
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmbItemSupplier = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtItemDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.btnSearch = New Infragistics.Win.Misc.UltraButton
        Me.txtItemCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dg = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.uebItems = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.uspGrid = New UgSelectionPreserve(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbItemSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uebItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gridNav)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dg)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.uebItems)
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 569)
        Me.SplitContainer1.SplitterDistance = 846
        Me.SplitContainer1.TabIndex = 16
        '
        'gridNav
        '
        Me.gridNav.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridNav.Location = New System.Drawing.Point(3, 526)
        Me.gridNav.MyGrid = Nothing
        Me.gridNav.Name = "gridNav"
        Me.gridNav.Size = New System.Drawing.Size(239, 36)
        Me.gridNav.TabIndex = 17
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.cmbItemSupplier)
        Me.UltraGroupBox1.Controls.Add(Me.txtItemDescription)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.btnSearch)
        Me.UltraGroupBox1.Controls.Add(Me.txtItemCode)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(836, 90)
        Me.UltraGroupBox1.TabIndex = 16
        Me.UltraGroupBox1.Text = "Filter"
        '
        'cmbItemSupplier
        '
        Me.cmbItemSupplier.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbItemSupplier.DisplayLayout.Appearance = Appearance1
        Me.cmbItemSupplier.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbItemSupplier.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        TitleAppearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        TitleAppearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        TitleAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        TitleAppearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.Appearance = TitleAppearance1
        GroupByBoxAppearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.BandLabelAppearance = GroupByBoxAppearance2
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        GroupByBoxPromptAppearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        GroupByBoxPromptAppearance2.BackColor2 = System.Drawing.SystemColors.Control
        GroupByBoxPromptAppearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        GroupByBoxPromptAppearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.PromptAppearance = GroupByBoxPromptAppearance2
        Me.cmbItemSupplier.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbItemSupplier.DisplayLayout.MaxRowScrollRegions = 1
        ActiveCellAppearance1.BackColor = System.Drawing.SystemColors.Window
        ActiveCellAppearance1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbItemSupplier.DisplayLayout.Override.ActiveCellAppearance = ActiveCellAppearance1
        ActiveRowAppearance2.BackColor = System.Drawing.SystemColors.Highlight
        ActiveRowAppearance2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbItemSupplier.DisplayLayout.Override.ActiveRowAppearance = ActiveRowAppearance2
        Me.cmbItemSupplier.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbItemSupplier.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        CardAreaAppearance2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbItemSupplier.DisplayLayout.Override.CardAreaAppearance = CardAreaAppearance2
        CellAppearance1.BorderColor = System.Drawing.Color.Silver
        CellAppearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbItemSupplier.DisplayLayout.Override.CellAppearance = CellAppearance1
        Me.cmbItemSupplier.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbItemSupplier.DisplayLayout.Override.CellPadding = 0
        GradientAppearance1.BackColor = System.Drawing.SystemColors.Control
        GradientAppearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        GradientAppearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        GradientAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        GradientAppearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemSupplier.DisplayLayout.Override.GroupByRowAppearance = GradientAppearance1
        HeaderAppearance1.TextHAlignAsString = "Left"
        Me.cmbItemSupplier.DisplayLayout.Override.HeaderAppearance = HeaderAppearance1
        Me.cmbItemSupplier.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbItemSupplier.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        RowAppearance1.BackColor = System.Drawing.SystemColors.Window
        RowAppearance1.BorderColor = System.Drawing.Color.Silver
        Me.cmbItemSupplier.DisplayLayout.Override.RowAppearance = RowAppearance1
        Me.cmbItemSupplier.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        TemplateAddRowAppearance1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbItemSupplier.DisplayLayout.Override.TemplateAddRowAppearance = TemplateAddRowAppearance1
        Me.cmbItemSupplier.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbItemSupplier.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbItemSupplier.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbItemSupplier.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbItemSupplier.Location = New System.Drawing.Point(73, 52)
        Me.cmbItemSupplier.Name = "cmbItemSupplier"
        Me.cmbItemSupplier.Size = New System.Drawing.Size(250, 22)
        Me.cmbItemSupplier.TabIndex = 19
        '
        'txtItemDescription
        '
        Me.txtItemDescription.Location = New System.Drawing.Point(420, 23)
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Size = New System.Drawing.Size(250, 21)
        Me.txtItemDescription.TabIndex = 18
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(7, 54)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(58, 23)
        Me.UltraLabel3.TabIndex = 17
        Me.UltraLabel3.Text = "Supplier :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(346, 26)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(71, 23)
        Me.UltraLabel2.TabIndex = 16
        Me.UltraLabel2.Text = "Description :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 25)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(62, 17)
        Me.UltraLabel1.TabIndex = 15
        Me.UltraLabel1.Text = "Item Code :"
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(684, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 30)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "Search"
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(73, 23)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(250, 21)
        Me.txtItemCode.TabIndex = 1
        '
        'dg
        '
        Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dg.DisplayLayout.Appearance = Appearance2
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        TitleAppearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        TitleAppearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        TitleAppearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        TitleAppearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.GroupByBox.Appearance = TitleAppearance2
        GroupByBoxAppearance1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.BandLabelAppearance = GroupByBoxAppearance1
        Me.dg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        GroupByBoxPromptAppearance1.BackColor = System.Drawing.SystemColors.ControlLightLight
        GroupByBoxPromptAppearance1.BackColor2 = System.Drawing.SystemColors.Control
        GroupByBoxPromptAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        GroupByBoxPromptAppearance1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.PromptAppearance = GroupByBoxPromptAppearance1
        Me.dg.DisplayLayout.MaxColScrollRegions = 1
        Me.dg.DisplayLayout.MaxRowScrollRegions = 1
        ActiveCellAppearance2.BackColor = System.Drawing.SystemColors.Window
        ActiveCellAppearance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dg.DisplayLayout.Override.ActiveCellAppearance = ActiveCellAppearance2
        ActiveRowAppearance1.BackColor = System.Drawing.SystemColors.Highlight
        ActiveRowAppearance1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dg.DisplayLayout.Override.ActiveRowAppearance = ActiveRowAppearance1
        Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        CardAreaAppearance1.BackColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.CardAreaAppearance = CardAreaAppearance1
        CellAppearance2.BorderColor = System.Drawing.Color.Silver
        CellAppearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dg.DisplayLayout.Override.CellAppearance = CellAppearance2
        Me.dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dg.DisplayLayout.Override.CellPadding = 0
        GradientAppearance2.BackColor = System.Drawing.SystemColors.Control
        GradientAppearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        GradientAppearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        GradientAppearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        GradientAppearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.GroupByRowAppearance = GradientAppearance2
        HeaderAppearance2.TextHAlignAsString = "Left"
        Me.dg.DisplayLayout.Override.HeaderAppearance = HeaderAppearance2
        Me.dg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        RowAppearance2.BackColor = System.Drawing.SystemColors.Window
        RowAppearance2.BorderColor = System.Drawing.Color.Silver
        Me.dg.DisplayLayout.Override.RowAppearance = RowAppearance2
        TemplateAddRowAppearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dg.DisplayLayout.Override.TemplateAddRowAppearance = TemplateAddRowAppearance2
        Me.dg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dg.Location = New System.Drawing.Point(3, 95)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(836, 425)
        Me.dg.TabIndex = 0
        Me.dg.Text = "UltraGrid1"
        '
        'uebItems
        '
        Me.uebItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UltraExplorerBarItem1.Key = "Select"
        Appearance6.Image = Global.My.Resources.Resources.IconSelect
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance6
        UltraExplorerBarItem1.Text = "Select"
        UltraExplorerBarItem2.Key = "New"
        Appearance5.Image = Global.My.Resources.Resources.IconInsert
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance5
        UltraExplorerBarItem2.Text = "New"
        UltraExplorerBarItem3.Key = "Edit"
        Appearance4.Image = Global.My.Resources.Resources.IconEdit
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance4
        UltraExplorerBarItem3.Text = "Edit"
        UltraExplorerBarItem4.Key = "Copy"
        Appearance3.Image = Global.My.Resources.Resources.IconCopy
        UltraExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance3
        UltraExplorerBarItem4.Text = "Copy"
        UltraExplorerBarItem5.Key = "Cancel"
        Appearance7.Image = Global.My.Resources.Resources.IconClose
        UltraExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance7
        UltraExplorerBarItem5.Text = "Exit"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5})
        UltraExplorerBarGroup1.Key = "Item"
        UltraExplorerBarGroup1.Text = "Item"
        Me.uebItems.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.uebItems.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.uebItems.Location = New System.Drawing.Point(3, 3)
        Me.uebItems.Name = "uebItems"
        Me.uebItems.Size = New System.Drawing.Size(163, 564)
        Me.uebItems.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.uebItems.TabIndex = 0
        '
        'uspGrid
        '
        Me.uspGrid.GridControl = Me.dg
        Me.uspGrid.IDColumnName = Nothing
        '
        'frmItemSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 569)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmItemSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Item Select"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbItemSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uebItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnSearch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtItemCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmbItemSupplier As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtItemDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents uebItems As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents gridNav As ucGridNavigation
    Friend WithEvents uspGrid As UgSelectionPreserve
End Class
