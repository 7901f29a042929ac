<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrivilegeView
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
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.dg = New Infragistics.Win.UltraWinGrid.UltraGrid
    Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
    Me.gridNav = New ucGridNavigation
    Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
    Me.txtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.txtLevel = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
    Me.lblLevel = New Infragistics.Win.Misc.UltraLabel
    Me.btnSearch = New Infragistics.Win.Misc.UltraButton
    Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Me.uspGrid = New UgSelectionPreserve(Me.components)
    CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox1.SuspendLayout()
    CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtLevel, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'dg
    '
    Me.dg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Appearance1.BackColor = System.Drawing.SystemColors.Window
    Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.dg.DisplayLayout.Appearance = Appearance1
    Me.dg.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
    Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance16.BorderColor = System.Drawing.SystemColors.Window
    Me.dg.DisplayLayout.GroupByBox.Appearance = Appearance16
    Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
    Me.dg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
    Me.dg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance22.BackColor2 = System.Drawing.SystemColors.Control
    Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
    Me.dg.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
    Me.dg.DisplayLayout.MaxColScrollRegions = 1
    Me.dg.DisplayLayout.MaxRowScrollRegions = 1
    Appearance2.BackColor = System.Drawing.SystemColors.Window
    Appearance2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dg.DisplayLayout.Override.ActiveCellAppearance = Appearance2
    Appearance18.BackColor = System.Drawing.SystemColors.Highlight
    Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.dg.DisplayLayout.Override.ActiveRowAppearance = Appearance18
    Me.dg.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    Me.dg.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    Me.dg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.dg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance23.BackColor = System.Drawing.SystemColors.Window
    Me.dg.DisplayLayout.Override.CardAreaAppearance = Appearance23
    Appearance3.BorderColor = System.Drawing.Color.Silver
    Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.dg.DisplayLayout.Override.CellAppearance = Appearance3
    Me.dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    Me.dg.DisplayLayout.Override.CellPadding = 0
    Appearance4.BackColor = System.Drawing.SystemColors.Control
    Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance4.BorderColor = System.Drawing.SystemColors.Window
    Me.dg.DisplayLayout.Override.GroupByRowAppearance = Appearance4
    Appearance5.ForeColor = System.Drawing.Color.Red
    Appearance5.TextHAlignAsString = "Left"
    Me.dg.DisplayLayout.Override.HeaderAppearance = Appearance5
    Me.dg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.dg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance6.BackColor = System.Drawing.SystemColors.Window
    Appearance6.BorderColor = System.Drawing.Color.Silver
    Me.dg.DisplayLayout.Override.RowAppearance = Appearance6
    Me.dg.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
    Me.dg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
    Appearance7.BackColor = System.Drawing.SystemColors.ControlLight
    Me.dg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7
    Me.dg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.dg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.dg.Location = New System.Drawing.Point(3, 69)
    Me.dg.Name = "dg"
    Me.dg.Size = New System.Drawing.Size(672, 471)
    Me.dg.TabIndex = 1
    Me.dg.Text = "UltraGrid1"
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
    Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar1)
    Me.SplitContainer1.Size = New System.Drawing.Size(818, 589)
    Me.SplitContainer1.SplitterDistance = 682
    Me.SplitContainer1.TabIndex = 2
    '
    'gridNav
    '
    Me.gridNav.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.gridNav.Location = New System.Drawing.Point(3, 546)
    Me.gridNav.MyGrid = Nothing
    Me.gridNav.Name = "gridNav"
    Me.gridNav.Size = New System.Drawing.Size(239, 36)
    Me.gridNav.TabIndex = 19
    '
    'UltraGroupBox1
    '
    Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.UltraGroupBox1.Controls.Add(Me.txtDescription)
    Me.UltraGroupBox1.Controls.Add(Me.txtLevel)
    Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
    Me.UltraGroupBox1.Controls.Add(Me.lblLevel)
    Me.UltraGroupBox1.Controls.Add(Me.btnSearch)
    Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
    Me.UltraGroupBox1.Name = "UltraGroupBox1"
    Me.UltraGroupBox1.Size = New System.Drawing.Size(672, 64)
    Me.UltraGroupBox1.TabIndex = 18
    Me.UltraGroupBox1.Text = "Filter"
    '
    'txtDescription
    '
    Me.txtDescription.Location = New System.Drawing.Point(353, 26)
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Size = New System.Drawing.Size(200, 21)
    Me.txtDescription.TabIndex = 17
    '
    'txtLevel
    '
    Me.txtLevel.Location = New System.Drawing.Point(51, 26)
    Me.txtLevel.Name = "txtLevel"
    Me.txtLevel.Size = New System.Drawing.Size(200, 21)
    Me.txtLevel.TabIndex = 1
    '
    'UltraLabel2
    '
    Me.UltraLabel2.Location = New System.Drawing.Point(279, 28)
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.UltraLabel2.Size = New System.Drawing.Size(71, 17)
    Me.UltraLabel2.TabIndex = 16
    Me.UltraLabel2.Text = "Description :"
    '
    'lblLevel
    '
    Me.lblLevel.Location = New System.Drawing.Point(7, 28)
    Me.lblLevel.Name = "lblLevel"
    Me.lblLevel.Size = New System.Drawing.Size(46, 17)
    Me.lblLevel.TabIndex = 15
    Me.lblLevel.Text = "Level :"
    '
    'btnSearch
    '
    Me.btnSearch.Location = New System.Drawing.Point(567, 21)
    Me.btnSearch.Name = "btnSearch"
    Me.btnSearch.Size = New System.Drawing.Size(100, 30)
    Me.btnSearch.TabIndex = 2
    Me.btnSearch.Text = "Search"
    '
    'UltraExplorerBar1
    '
    Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
    UltraExplorerBarItem1.Key = "Insert"
    Appearance8.Image = Global.My.Resources.Resources.IconInsert
    UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance8
    UltraExplorerBarItem1.Text = "Insert"
    UltraExplorerBarItem2.Key = "Update"
    Appearance10.Image = Global.My.Resources.Resources.IconEdit
    UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance10
    UltraExplorerBarItem2.Text = "Update"
    UltraExplorerBarItem3.Key = "Delete"
    Appearance11.Image = Global.My.Resources.Resources.IconDelete
    UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance11
    UltraExplorerBarItem3.Text = "Delete"
    UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3})
    UltraExplorerBarGroup1.Key = "Privilege"
    UltraExplorerBarGroup1.Text = "Privilege"
    Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
    Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(60, 60)
    Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
    Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
    Me.UltraExplorerBar1.Size = New System.Drawing.Size(128, 585)
    Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
    Me.UltraExplorerBar1.TabIndex = 0
    '
    'uspGrid
    '
    Me.uspGrid.GridControl = Me.dg
    Me.uspGrid.IDColumnName = Nothing
    '
    'frmPrivilegeView
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(818, 589)
    Me.Controls.Add(Me.SplitContainer1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmPrivilegeView"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "frmUsersView"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    Me.SplitContainer1.ResumeLayout(False)
    CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox1.ResumeLayout(False)
    Me.UltraGroupBox1.PerformLayout()
    CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtLevel, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
  Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
  Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
  Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents txtLevel As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents lblLevel As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents btnSearch As Infragistics.Win.Misc.UltraButton
  Friend WithEvents gridNav As ucGridNavigation
  Friend WithEvents txtDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents uspGrid As UgSelectionPreserve
End Class
