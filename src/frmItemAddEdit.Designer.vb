<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemAddEdit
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
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemAddEdit))
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmbItemType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblItemTypeLabel = New Infragistics.Win.Misc.UltraLabel
        Me.btnItemSupplier = New Infragistics.Win.Misc.UltraButton
        Me.btnWarranty = New Infragistics.Win.Misc.UltraButton
        Me.chkIsTaxable = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.btnItemLeadTime = New Infragistics.Win.Misc.UltraButton
        Me.cmbItemLeadTime = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbItemWarranty = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbItemSupplier = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.chkItemActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtItemNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtItemPrice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtItemDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtItemCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbItemType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbItemLeadTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbItemWarranty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbItemSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.cmbItemType)
        Me.UltraGroupBox1.Controls.Add(Me.lblItemTypeLabel)
        Me.UltraGroupBox1.Controls.Add(Me.btnItemSupplier)
        Me.UltraGroupBox1.Controls.Add(Me.btnWarranty)
        Me.UltraGroupBox1.Controls.Add(Me.chkIsTaxable)
        Me.UltraGroupBox1.Controls.Add(Me.btnItemLeadTime)
        Me.UltraGroupBox1.Controls.Add(Me.cmbItemLeadTime)
        Me.UltraGroupBox1.Controls.Add(Me.cmbItemWarranty)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.cmbItemSupplier)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.chkItemActive)
        Me.UltraGroupBox1.Controls.Add(Me.txtItemNote)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtItemPrice)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.txtItemDescription)
        Me.UltraGroupBox1.Controls.Add(Me.txtItemCode)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 11)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(689, 202)
        Me.UltraGroupBox1.TabIndex = 11
        '
        'cmbItemType
        '
        Me.cmbItemType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance1.BackColor = System.Drawing.SystemColors.Window
        appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbItemType.DisplayLayout.Appearance = appearance1
        Me.cmbItemType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbItemType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemType.DisplayLayout.GroupByBox.Appearance = appearance2
        appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemType.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3
        Me.cmbItemType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance4.BackColor2 = System.Drawing.SystemColors.Control
        appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemType.DisplayLayout.GroupByBox.PromptAppearance = appearance4
        Me.cmbItemType.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbItemType.DisplayLayout.MaxRowScrollRegions = 1
        appearance5.BackColor = System.Drawing.SystemColors.Window
        appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbItemType.DisplayLayout.Override.ActiveCellAppearance = appearance5
        appearance6.BackColor = System.Drawing.SystemColors.Highlight
        appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbItemType.DisplayLayout.Override.ActiveRowAppearance = appearance6
        Me.cmbItemType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbItemType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbItemType.DisplayLayout.Override.CardAreaAppearance = appearance7
        appearance8.BorderColor = System.Drawing.Color.Silver
        appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbItemType.DisplayLayout.Override.CellAppearance = appearance8
        Me.cmbItemType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbItemType.DisplayLayout.Override.CellPadding = 0
        appearance9.BackColor = System.Drawing.SystemColors.Control
        appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemType.DisplayLayout.Override.GroupByRowAppearance = appearance9
        appearance10.TextHAlignAsString = "Left"
        Me.cmbItemType.DisplayLayout.Override.HeaderAppearance = appearance10
        Me.cmbItemType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbItemType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance11.BackColor = System.Drawing.SystemColors.Window
        appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbItemType.DisplayLayout.Override.RowAppearance = appearance11
        Me.cmbItemType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbItemType.DisplayLayout.Override.TemplateAddRowAppearance = appearance12
        Me.cmbItemType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbItemType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbItemType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbItemType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbItemType.Location = New System.Drawing.Point(470, 100)
        Me.cmbItemType.MaxDropDownItems = 100
        Me.cmbItemType.Name = "cmbItemType"
        Me.cmbItemType.Size = New System.Drawing.Size(161, 22)
        Me.cmbItemType.TabIndex = 35
        '
        'lblItemTypeLabel
        '
        appearance13.ForeColor = System.Drawing.Color.Red
        Me.lblItemTypeLabel.Appearance = appearance13
        Me.lblItemTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemTypeLabel.Location = New System.Drawing.Point(378, 104)
        Me.lblItemTypeLabel.Name = "lblItemTypeLabel"
        Me.lblItemTypeLabel.Size = New System.Drawing.Size(86, 23)
        Me.lblItemTypeLabel.TabIndex = 36
        Me.lblItemTypeLabel.Text = "Item Type :"
        '
        'btnItemSupplier
        '
        Me.btnItemSupplier.Location = New System.Drawing.Point(337, 165)
        Me.btnItemSupplier.Name = "btnItemSupplier"
        Me.btnItemSupplier.Size = New System.Drawing.Size(31, 23)
        Me.btnItemSupplier.TabIndex = 34
        Me.btnItemSupplier.Text = "..."
        '
        'btnWarranty
        '
        Me.btnWarranty.Location = New System.Drawing.Point(637, 72)
        Me.btnWarranty.Name = "btnWarranty"
        Me.btnWarranty.Size = New System.Drawing.Size(31, 23)
        Me.btnWarranty.TabIndex = 33
        Me.btnWarranty.Text = "..."
        '
        'chkIsTaxable
        '
        Me.chkIsTaxable.Checked = True
        Me.chkIsTaxable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsTaxable.Location = New System.Drawing.Point(378, 138)
        Me.chkIsTaxable.Name = "chkIsTaxable"
        Me.chkIsTaxable.Size = New System.Drawing.Size(120, 20)
        Me.chkIsTaxable.TabIndex = 32
        Me.chkIsTaxable.Text = "Is Taxable"
        '
        'btnItemLeadTime
        '
        Me.btnItemLeadTime.Location = New System.Drawing.Point(637, 42)
        Me.btnItemLeadTime.Name = "btnItemLeadTime"
        Me.btnItemLeadTime.Size = New System.Drawing.Size(31, 23)
        Me.btnItemLeadTime.TabIndex = 31
        Me.btnItemLeadTime.Text = "..."
        '
        'cmbItemLeadTime
        '
        Me.cmbItemLeadTime.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance14.BackColor = System.Drawing.SystemColors.Window
        appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbItemLeadTime.DisplayLayout.Appearance = appearance14
        Me.cmbItemLeadTime.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbItemLeadTime.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemLeadTime.DisplayLayout.GroupByBox.Appearance = appearance15
        appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemLeadTime.DisplayLayout.GroupByBox.BandLabelAppearance = appearance16
        Me.cmbItemLeadTime.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance17.BackColor2 = System.Drawing.SystemColors.Control
        appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemLeadTime.DisplayLayout.GroupByBox.PromptAppearance = appearance17
        Me.cmbItemLeadTime.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbItemLeadTime.DisplayLayout.MaxRowScrollRegions = 1
        appearance18.BackColor = System.Drawing.SystemColors.Window
        appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbItemLeadTime.DisplayLayout.Override.ActiveCellAppearance = appearance18
        appearance19.BackColor = System.Drawing.SystemColors.Highlight
        appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbItemLeadTime.DisplayLayout.Override.ActiveRowAppearance = appearance19
        Me.cmbItemLeadTime.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbItemLeadTime.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.cmbItemLeadTime.DisplayLayout.Override.CardAreaAppearance = appearance20
        appearance21.BorderColor = System.Drawing.Color.Silver
        appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbItemLeadTime.DisplayLayout.Override.CellAppearance = appearance21
        Me.cmbItemLeadTime.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbItemLeadTime.DisplayLayout.Override.CellPadding = 0
        appearance22.BackColor = System.Drawing.SystemColors.Control
        appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemLeadTime.DisplayLayout.Override.GroupByRowAppearance = appearance22
        appearance23.TextHAlignAsString = "Left"
        Me.cmbItemLeadTime.DisplayLayout.Override.HeaderAppearance = appearance23
        Me.cmbItemLeadTime.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbItemLeadTime.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance24.BackColor = System.Drawing.SystemColors.Window
        appearance24.BorderColor = System.Drawing.Color.Silver
        Me.cmbItemLeadTime.DisplayLayout.Override.RowAppearance = appearance24
        Me.cmbItemLeadTime.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbItemLeadTime.DisplayLayout.Override.TemplateAddRowAppearance = appearance25
        Me.cmbItemLeadTime.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbItemLeadTime.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbItemLeadTime.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbItemLeadTime.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbItemLeadTime.Location = New System.Drawing.Point(470, 43)
        Me.cmbItemLeadTime.MaxDropDownItems = 100
        Me.cmbItemLeadTime.Name = "cmbItemLeadTime"
        Me.cmbItemLeadTime.Size = New System.Drawing.Size(161, 22)
        Me.cmbItemLeadTime.TabIndex = 6
        '
        'cmbItemWarranty
        '
        Me.cmbItemWarranty.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance26.BackColor = System.Drawing.SystemColors.Window
        appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbItemWarranty.DisplayLayout.Appearance = appearance26
        Me.cmbItemWarranty.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbItemWarranty.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemWarranty.DisplayLayout.GroupByBox.Appearance = appearance27
        appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemWarranty.DisplayLayout.GroupByBox.BandLabelAppearance = appearance28
        Me.cmbItemWarranty.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance29.BackColor2 = System.Drawing.SystemColors.Control
        appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemWarranty.DisplayLayout.GroupByBox.PromptAppearance = appearance29
        Me.cmbItemWarranty.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbItemWarranty.DisplayLayout.MaxRowScrollRegions = 1
        appearance30.BackColor = System.Drawing.SystemColors.Window
        appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbItemWarranty.DisplayLayout.Override.ActiveCellAppearance = appearance30
        appearance31.BackColor = System.Drawing.SystemColors.Highlight
        appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbItemWarranty.DisplayLayout.Override.ActiveRowAppearance = appearance31
        Me.cmbItemWarranty.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbItemWarranty.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.cmbItemWarranty.DisplayLayout.Override.CardAreaAppearance = appearance32
        appearance33.BorderColor = System.Drawing.Color.Silver
        appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbItemWarranty.DisplayLayout.Override.CellAppearance = appearance33
        Me.cmbItemWarranty.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbItemWarranty.DisplayLayout.Override.CellPadding = 0
        appearance34.BackColor = System.Drawing.SystemColors.Control
        appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemWarranty.DisplayLayout.Override.GroupByRowAppearance = appearance34
        appearance35.TextHAlignAsString = "Left"
        Me.cmbItemWarranty.DisplayLayout.Override.HeaderAppearance = appearance35
        Me.cmbItemWarranty.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbItemWarranty.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance36.BackColor = System.Drawing.SystemColors.Window
        appearance36.BorderColor = System.Drawing.Color.Silver
        Me.cmbItemWarranty.DisplayLayout.Override.RowAppearance = appearance36
        Me.cmbItemWarranty.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbItemWarranty.DisplayLayout.Override.TemplateAddRowAppearance = appearance37
        Me.cmbItemWarranty.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbItemWarranty.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbItemWarranty.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbItemWarranty.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbItemWarranty.Location = New System.Drawing.Point(470, 72)
        Me.cmbItemWarranty.MaxDropDownItems = 100
        Me.cmbItemWarranty.Name = "cmbItemWarranty"
        Me.cmbItemWarranty.Size = New System.Drawing.Size(161, 22)
        Me.cmbItemWarranty.TabIndex = 8
        '
        'UltraLabel9
        '
        appearance38.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel9.Appearance = appearance38
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(378, 75)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(86, 23)
        Me.UltraLabel9.TabIndex = 28
        Me.UltraLabel9.Text = "Item Warranty :"
        '
        'cmbItemSupplier
        '
        Me.cmbItemSupplier.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance39.BackColor = System.Drawing.SystemColors.Window
        appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbItemSupplier.DisplayLayout.Appearance = appearance39
        Me.cmbItemSupplier.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbItemSupplier.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.Appearance = appearance40
        appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.BandLabelAppearance = appearance41
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance42.BackColor2 = System.Drawing.SystemColors.Control
        appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbItemSupplier.DisplayLayout.GroupByBox.PromptAppearance = appearance42
        Me.cmbItemSupplier.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbItemSupplier.DisplayLayout.MaxRowScrollRegions = 1
        appearance43.BackColor = System.Drawing.SystemColors.Window
        appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbItemSupplier.DisplayLayout.Override.ActiveCellAppearance = appearance43
        appearance44.BackColor = System.Drawing.SystemColors.Highlight
        appearance44.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbItemSupplier.DisplayLayout.Override.ActiveRowAppearance = appearance44
        Me.cmbItemSupplier.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbItemSupplier.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.cmbItemSupplier.DisplayLayout.Override.CardAreaAppearance = appearance45
        appearance46.BorderColor = System.Drawing.Color.Silver
        appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbItemSupplier.DisplayLayout.Override.CellAppearance = appearance46
        Me.cmbItemSupplier.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbItemSupplier.DisplayLayout.Override.CellPadding = 0
        appearance47.BackColor = System.Drawing.SystemColors.Control
        appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance47.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbItemSupplier.DisplayLayout.Override.GroupByRowAppearance = appearance47
        appearance48.TextHAlignAsString = "Left"
        Me.cmbItemSupplier.DisplayLayout.Override.HeaderAppearance = appearance48
        Me.cmbItemSupplier.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbItemSupplier.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance49.BackColor = System.Drawing.SystemColors.Window
        appearance49.BorderColor = System.Drawing.Color.Silver
        Me.cmbItemSupplier.DisplayLayout.Override.RowAppearance = appearance49
        Me.cmbItemSupplier.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbItemSupplier.DisplayLayout.Override.TemplateAddRowAppearance = appearance50
        Me.cmbItemSupplier.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbItemSupplier.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbItemSupplier.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbItemSupplier.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbItemSupplier.Location = New System.Drawing.Point(104, 166)
        Me.cmbItemSupplier.MaxDropDownItems = 100
        Me.cmbItemSupplier.Name = "cmbItemSupplier"
        Me.cmbItemSupplier.Size = New System.Drawing.Size(227, 22)
        Me.cmbItemSupplier.TabIndex = 7
        '
        'UltraLabel8
        '
        appearance51.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel8.Appearance = appearance51
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(6, 167)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(80, 23)
        Me.UltraLabel8.TabIndex = 25
        Me.UltraLabel8.Text = "Item Supplier :"
        '
        'chkItemActive
        '
        Me.chkItemActive.Checked = True
        Me.chkItemActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemActive.Location = New System.Drawing.Point(378, 168)
        Me.chkItemActive.Name = "chkItemActive"
        Me.chkItemActive.Size = New System.Drawing.Size(120, 20)
        Me.chkItemActive.TabIndex = 9
        Me.chkItemActive.Text = "Item Active"
        '
        'txtItemNote
        '
        Me.txtItemNote.Location = New System.Drawing.Point(104, 137)
        Me.txtItemNote.Name = "txtItemNote"
        Me.txtItemNote.Size = New System.Drawing.Size(227, 21)
        Me.txtItemNote.TabIndex = 5
        '
        'UltraLabel6
        '
        appearance52.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel6.Appearance = appearance52
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(378, 46)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(91, 23)
        Me.UltraLabel6.TabIndex = 20
        Me.UltraLabel6.Text = "Item Lead Time :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 137)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel4.TabIndex = 18
        Me.UltraLabel4.Text = "Item Note :"
        '
        'txtItemPrice
        '
        Me.txtItemPrice.Location = New System.Drawing.Point(470, 15)
        Me.txtItemPrice.Name = "txtItemPrice"
        Me.txtItemPrice.Size = New System.Drawing.Size(161, 21)
        Me.txtItemPrice.TabIndex = 2
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(378, 15)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel7.TabIndex = 15
        Me.UltraLabel7.Text = "Item Price :"
        '
        'txtItemDescription
        '
        Me.txtItemDescription.Location = New System.Drawing.Point(104, 44)
        Me.txtItemDescription.Multiline = True
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Size = New System.Drawing.Size(227, 87)
        Me.txtItemDescription.TabIndex = 3
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(104, 15)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(227, 21)
        Me.txtItemCode.TabIndex = 1
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 41)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(99, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Item Description :"
        '
        'UltraLabel2
        '
        appearance53.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel2.Appearance = appearance53
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 15)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(66, 23)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Item Code :"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(495, 223)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(601, 223)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 30)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "Exit"
        '
        'frmItemAddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 261)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItemAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Item"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbItemType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbItemLeadTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbItemWarranty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbItemSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnItemSupplier As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnWarranty As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkIsTaxable As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnItemLeadTime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbItemLeadTime As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbItemWarranty As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbItemSupplier As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkItemActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtItemNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtItemPrice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtItemDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtItemCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbItemType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblItemTypeLabel As Infragistics.Win.Misc.UltraLabel
End Class
