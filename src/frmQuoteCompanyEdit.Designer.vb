<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuoteCompanyEdit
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
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuoteCompanyEdit))
        Dim explorerBarGroup8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim explorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarGroup9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim explorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarGroup10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim explorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarItem15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarGroup11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim explorerBarItem16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim explorerBarItem17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dgAddresses = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dgContacts = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtWebsite = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbCoType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtABN = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.gridNavAddress = New ucGridNavigation()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.gridNavContact = New ucGridNavigation()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.gridNavTrading = New ucGridNavigation()
        Me.dgTradingNames = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.uspTradingNames = New UgSelectionPreserve(Me.components)
        Me.uspAddresses = New UgSelectionPreserve(Me.components)
        Me.uspContacts = New UgSelectionPreserve(Me.components)
        CType(Me.dgAddresses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCoType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtABN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.dgTradingNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgAddresses
        '
        Me.dgAddresses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance21.BackColor = System.Drawing.SystemColors.Window
        appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgAddresses.DisplayLayout.Appearance = appearance21
        Me.dgAddresses.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgAddresses.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAddresses.DisplayLayout.GroupByBox.Appearance = appearance22
        appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAddresses.DisplayLayout.GroupByBox.BandLabelAppearance = appearance23
        Me.dgAddresses.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance24.BackColor2 = System.Drawing.SystemColors.Control
        appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAddresses.DisplayLayout.GroupByBox.PromptAppearance = appearance24
        Me.dgAddresses.DisplayLayout.MaxColScrollRegions = 1
        Me.dgAddresses.DisplayLayout.MaxRowScrollRegions = 1
        appearance25.BackColor = System.Drawing.SystemColors.Window
        appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgAddresses.DisplayLayout.Override.ActiveCellAppearance = appearance25
        appearance26.BackColor = System.Drawing.SystemColors.Highlight
        appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgAddresses.DisplayLayout.Override.ActiveRowAppearance = appearance26
        Me.dgAddresses.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgAddresses.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgAddresses.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgAddresses.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgAddresses.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.dgAddresses.DisplayLayout.Override.CardAreaAppearance = appearance27
        appearance28.BorderColor = System.Drawing.Color.Silver
        appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgAddresses.DisplayLayout.Override.CellAppearance = appearance28
        Me.dgAddresses.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.dgAddresses.DisplayLayout.Override.CellPadding = 0
        appearance29.BackColor = System.Drawing.SystemColors.Control
        appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAddresses.DisplayLayout.Override.GroupByRowAppearance = appearance29
        appearance30.ForeColor = System.Drawing.Color.Red
        appearance30.TextHAlignAsString = "Left"
        Me.dgAddresses.DisplayLayout.Override.HeaderAppearance = appearance30
        Me.dgAddresses.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgAddresses.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance31.BackColor = System.Drawing.SystemColors.Window
        appearance31.BorderColor = System.Drawing.Color.Silver
        Me.dgAddresses.DisplayLayout.Override.RowAppearance = appearance31
        Me.dgAddresses.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgAddresses.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgAddresses.DisplayLayout.Override.TemplateAddRowAppearance = appearance33
        Me.dgAddresses.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgAddresses.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgAddresses.Location = New System.Drawing.Point(3, 16)
        Me.dgAddresses.Name = "dgAddresses"
        Me.dgAddresses.Size = New System.Drawing.Size(777, 123)
        Me.dgAddresses.TabIndex = 1
        Me.dgAddresses.Text = "UltraGrid1"
        '
        'UltraLabel1
        '
        appearance41.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel1.Appearance = appearance41
        Me.UltraLabel1.Location = New System.Drawing.Point(300, 51)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(98, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Company Name :"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(404, 49)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(371, 21)
        Me.txtName.TabIndex = 4
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 22)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Company Code :"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(108, 22)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(172, 21)
        Me.txtCode.TabIndex = 1
        '
        'dgContacts
        '
        Me.dgContacts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance5.BackColor = System.Drawing.SystemColors.Window
        appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgContacts.DisplayLayout.Appearance = appearance5
        Me.dgContacts.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgContacts.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.dgContacts.DisplayLayout.GroupByBox.Appearance = appearance6
        appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgContacts.DisplayLayout.GroupByBox.BandLabelAppearance = appearance7
        Me.dgContacts.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance38.BackColor2 = System.Drawing.SystemColors.Control
        appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgContacts.DisplayLayout.GroupByBox.PromptAppearance = appearance38
        Me.dgContacts.DisplayLayout.MaxColScrollRegions = 1
        Me.dgContacts.DisplayLayout.MaxRowScrollRegions = 1
        appearance9.BackColor = System.Drawing.SystemColors.Window
        appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgContacts.DisplayLayout.Override.ActiveCellAppearance = appearance9
        appearance10.BackColor = System.Drawing.SystemColors.Highlight
        appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgContacts.DisplayLayout.Override.ActiveRowAppearance = appearance10
        Me.dgContacts.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgContacts.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgContacts.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgContacts.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgContacts.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance47.BackColor = System.Drawing.SystemColors.Window
        Me.dgContacts.DisplayLayout.Override.CardAreaAppearance = appearance47
        appearance8.BorderColor = System.Drawing.Color.Silver
        appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgContacts.DisplayLayout.Override.CellAppearance = appearance8
        Me.dgContacts.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.dgContacts.DisplayLayout.Override.CellPadding = 0
        appearance37.BackColor = System.Drawing.SystemColors.Control
        appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.dgContacts.DisplayLayout.Override.GroupByRowAppearance = appearance37
        appearance4.ForeColor = System.Drawing.Color.Red
        appearance4.TextHAlignAsString = "Left"
        Me.dgContacts.DisplayLayout.Override.HeaderAppearance = appearance4
        Me.dgContacts.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgContacts.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance36.BackColor = System.Drawing.SystemColors.Window
        appearance36.BorderColor = System.Drawing.Color.Silver
        Me.dgContacts.DisplayLayout.Override.RowAppearance = appearance36
        Me.dgContacts.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgContacts.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgContacts.DisplayLayout.Override.TemplateAddRowAppearance = appearance39
        Me.dgContacts.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgContacts.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgContacts.Location = New System.Drawing.Point(3, 16)
        Me.dgContacts.Name = "dgContacts"
        Me.dgContacts.Size = New System.Drawing.Size(777, 92)
        Me.dgContacts.TabIndex = 7
        Me.dgContacts.Text = "UltraGrid1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtWebsite)
        Me.UltraGroupBox1.Controls.Add(Me.cmbCoType)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.txtNote)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtABN)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.txtCode)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtName)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(783, 136)
        Me.UltraGroupBox1.TabIndex = 10
        Me.UltraGroupBox1.Text = "Details"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 106)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel4.TabIndex = 12
        Me.UltraLabel4.Text = "Website :"
        '
        'txtWebsite
        '
        Me.txtWebsite.Location = New System.Drawing.Point(108, 105)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(667, 21)
        Me.txtWebsite.TabIndex = 11
        '
        'cmbCoType
        '
        Me.cmbCoType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance3.BackColor = System.Drawing.SystemColors.Window
        appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbCoType.DisplayLayout.Appearance = appearance3
        Me.cmbCoType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbCoType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCoType.DisplayLayout.GroupByBox.Appearance = appearance11
        appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCoType.DisplayLayout.GroupByBox.BandLabelAppearance = appearance12
        Me.cmbCoType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance13.BackColor2 = System.Drawing.SystemColors.Control
        appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCoType.DisplayLayout.GroupByBox.PromptAppearance = appearance13
        Me.cmbCoType.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbCoType.DisplayLayout.MaxRowScrollRegions = 1
        appearance16.BackColor = System.Drawing.SystemColors.Window
        appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbCoType.DisplayLayout.Override.ActiveCellAppearance = appearance16
        appearance17.BackColor = System.Drawing.SystemColors.Highlight
        appearance17.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbCoType.DisplayLayout.Override.ActiveRowAppearance = appearance17
        Me.cmbCoType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbCoType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCoType.DisplayLayout.Override.CardAreaAppearance = appearance18
        appearance20.BorderColor = System.Drawing.Color.Silver
        appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbCoType.DisplayLayout.Override.CellAppearance = appearance20
        Me.cmbCoType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbCoType.DisplayLayout.Override.CellPadding = 0
        appearance48.BackColor = System.Drawing.SystemColors.Control
        appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCoType.DisplayLayout.Override.GroupByRowAppearance = appearance48
        appearance49.TextHAlignAsString = "Left"
        Me.cmbCoType.DisplayLayout.Override.HeaderAppearance = appearance49
        Me.cmbCoType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbCoType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance15.BackColor = System.Drawing.SystemColors.Window
        appearance15.BorderColor = System.Drawing.Color.Silver
        Me.cmbCoType.DisplayLayout.Override.RowAppearance = appearance15
        Me.cmbCoType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbCoType.DisplayLayout.Override.TemplateAddRowAppearance = appearance19
        Me.cmbCoType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbCoType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbCoType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbCoType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbCoType.Location = New System.Drawing.Point(404, 22)
        Me.cmbCoType.Name = "cmbCoType"
        Me.cmbCoType.Size = New System.Drawing.Size(172, 22)
        Me.cmbCoType.TabIndex = 2
        '
        'UltraLabel3
        '
        appearance14.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel3.Appearance = appearance14
        Me.UltraLabel3.Location = New System.Drawing.Point(300, 22)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(98, 23)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.Text = "Company Type :"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(108, 77)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(667, 21)
        Me.txtNote.TabIndex = 5
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 78)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel6.TabIndex = 8
        Me.UltraLabel6.Text = "Company Note :"
        '
        'txtABN
        '
        Me.txtABN.Location = New System.Drawing.Point(108, 49)
        Me.txtABN.Name = "txtABN"
        Me.txtABN.Size = New System.Drawing.Size(172, 21)
        Me.txtABN.TabIndex = 3
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel5.TabIndex = 6
        Me.UltraLabel5.Text = "Company ABN :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.gridNavAddress)
        Me.UltraGroupBox2.Controls.Add(Me.dgAddresses)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(10, 307)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(783, 187)
        Me.UltraGroupBox2.TabIndex = 11
        Me.UltraGroupBox2.Text = "Addresses"
        '
        'gridNavAddress
        '
        Me.gridNavAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridNavAddress.Location = New System.Drawing.Point(6, 145)
        Me.gridNavAddress.MyGrid = Nothing
        Me.gridNavAddress.Name = "gridNavAddress"
        Me.gridNavAddress.Size = New System.Drawing.Size(239, 36)
        Me.gridNavAddress.TabIndex = 20
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.gridNavContact)
        Me.UltraGroupBox3.Controls.Add(Me.dgContacts)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(10, 496)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(783, 156)
        Me.UltraGroupBox3.TabIndex = 12
        Me.UltraGroupBox3.Text = "Contacts"
        '
        'gridNavContact
        '
        Me.gridNavContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridNavContact.Location = New System.Drawing.Point(6, 114)
        Me.gridNavContact.MyGrid = Nothing
        Me.gridNavContact.Name = "gridNavContact"
        Me.gridNavContact.Size = New System.Drawing.Size(239, 36)
        Me.gridNavContact.TabIndex = 20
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 659)
        Me.SplitContainer1.SplitterDistance = 800
        Me.SplitContainer1.TabIndex = 16
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox4.Controls.Add(Me.gridNavTrading)
        Me.UltraGroupBox4.Controls.Add(Me.dgTradingNames)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(10, 145)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(783, 160)
        Me.UltraGroupBox4.TabIndex = 13
        Me.UltraGroupBox4.Text = "Trading Names"
        '
        'gridNavTrading
        '
        Me.gridNavTrading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridNavTrading.Location = New System.Drawing.Point(6, 118)
        Me.gridNavTrading.MyGrid = Nothing
        Me.gridNavTrading.Name = "gridNavTrading"
        Me.gridNavTrading.Size = New System.Drawing.Size(239, 36)
        Me.gridNavTrading.TabIndex = 21
        '
        'dgTradingNames
        '
        Me.dgTradingNames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance1.BackColor = System.Drawing.SystemColors.Window
        appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgTradingNames.DisplayLayout.Appearance = appearance1
        Me.dgTradingNames.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgTradingNames.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgTradingNames.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dgTradingNames.DisplayLayout.GroupByBox.Appearance = appearance2
        appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgTradingNames.DisplayLayout.GroupByBox.BandLabelAppearance = appearance50
        Me.dgTradingNames.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance32.BackColor2 = System.Drawing.SystemColors.Control
        appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgTradingNames.DisplayLayout.GroupByBox.PromptAppearance = appearance32
        Me.dgTradingNames.DisplayLayout.MaxColScrollRegions = 1
        Me.dgTradingNames.DisplayLayout.MaxRowScrollRegions = 1
        appearance34.BackColor = System.Drawing.SystemColors.Window
        appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgTradingNames.DisplayLayout.Override.ActiveCellAppearance = appearance34
        appearance35.BackColor = System.Drawing.SystemColors.Highlight
        appearance35.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgTradingNames.DisplayLayout.Override.ActiveRowAppearance = appearance35
        Me.dgTradingNames.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgTradingNames.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgTradingNames.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgTradingNames.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgTradingNames.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance40.BackColor = System.Drawing.SystemColors.Window
        Me.dgTradingNames.DisplayLayout.Override.CardAreaAppearance = appearance40
        appearance42.BorderColor = System.Drawing.Color.Silver
        appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgTradingNames.DisplayLayout.Override.CellAppearance = appearance42
        Me.dgTradingNames.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.dgTradingNames.DisplayLayout.Override.CellPadding = 0
        appearance43.BackColor = System.Drawing.SystemColors.Control
        appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.dgTradingNames.DisplayLayout.Override.GroupByRowAppearance = appearance43
        appearance44.ForeColor = System.Drawing.Color.Red
        appearance44.TextHAlignAsString = "Left"
        Me.dgTradingNames.DisplayLayout.Override.HeaderAppearance = appearance44
        Me.dgTradingNames.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgTradingNames.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance45.BackColor = System.Drawing.SystemColors.Window
        appearance45.BorderColor = System.Drawing.Color.Silver
        Me.dgTradingNames.DisplayLayout.Override.RowAppearance = appearance45
        Me.dgTradingNames.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgTradingNames.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        appearance46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgTradingNames.DisplayLayout.Override.TemplateAddRowAppearance = appearance46
        Me.dgTradingNames.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgTradingNames.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgTradingNames.Location = New System.Drawing.Point(3, 16)
        Me.dgTradingNames.Name = "dgTradingNames"
        Me.dgTradingNames.Size = New System.Drawing.Size(777, 96)
        Me.dgTradingNames.TabIndex = 1
        Me.dgTradingNames.Text = "dgTradingNames"
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        appearance51.Image = Global.My.Resources.Resources.IconSave
        explorerBarItem8.Settings.AppearancesLarge.Appearance = appearance51
        explorerBarItem8.Text = "Save"
        appearance52.Image = Global.My.Resources.Resources.IconClose
        explorerBarItem9.Settings.AppearancesLarge.Appearance = appearance52
        explorerBarItem9.Text = "Exit"
        explorerBarGroup8.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {explorerBarItem8, explorerBarItem9})
        explorerBarGroup8.Key = "Company"
        explorerBarGroup8.Text = "Company"
        appearance53.Image = Global.My.Resources.Resources.IconInsert
        explorerBarItem10.Settings.AppearancesLarge.Appearance = appearance53
        explorerBarItem10.Text = "Insert"
        appearance54.Image = Global.My.Resources.Resources.IconEdit
        explorerBarItem11.Settings.AppearancesLarge.Appearance = appearance54
        explorerBarItem11.Text = "Update"
        appearance55.Image = Global.My.Resources.Resources.IconDelete
        explorerBarItem12.Settings.AppearancesLarge.Appearance = appearance55
        explorerBarItem12.Text = "Delete"
        explorerBarGroup9.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {explorerBarItem10, explorerBarItem11, explorerBarItem12})
        explorerBarGroup9.Key = "Trading Names"
        explorerBarGroup9.Text = "Trading Names"
        appearance56.Image = Global.My.Resources.Resources.IconInsert
        explorerBarItem13.Settings.AppearancesLarge.Appearance = appearance56
        explorerBarItem13.Text = "Insert"
        appearance57.Image = Global.My.Resources.Resources.IconEdit
        explorerBarItem14.Settings.AppearancesLarge.Appearance = appearance57
        explorerBarItem14.Text = "Update"
        appearance58.Image = Global.My.Resources.Resources.IconDelete
        explorerBarItem15.Settings.AppearancesLarge.Appearance = appearance58
        explorerBarItem15.Text = "Delete"
        explorerBarGroup10.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {explorerBarItem13, explorerBarItem14, explorerBarItem15})
        explorerBarGroup10.Key = "Addresses"
        explorerBarGroup10.Text = "Addresses"
        appearance59.Image = Global.My.Resources.Resources.IconInsert
        explorerBarItem16.Settings.AppearancesLarge.Appearance = appearance59
        explorerBarItem16.Text = "Insert"
        appearance60.Image = Global.My.Resources.Resources.IconEdit
        explorerBarItem17.Settings.AppearancesLarge.Appearance = appearance60
        explorerBarItem17.Text = "Update"
        explorerBarGroup11.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {explorerBarItem16, explorerBarItem17})
        explorerBarGroup11.Key = "Contacts"
        explorerBarGroup11.Text = "Contacts"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {explorerBarGroup8, explorerBarGroup9, explorerBarGroup10, explorerBarGroup11})
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(192, 655)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.UltraExplorerBar1.TabIndex = 0
        '
        'uspTradingNames
        '
        Me.uspTradingNames.GridControl = Me.dgTradingNames
        Me.uspTradingNames.IDColumnName = Nothing
        '
        'uspAddresses
        '
        Me.uspAddresses.GridControl = Me.dgAddresses
        Me.uspAddresses.IDColumnName = Nothing
        '
        'uspContacts
        '
        Me.uspContacts.GridControl = Me.dgContacts
        Me.uspContacts.IDColumnName = Nothing
        '
        'frmQuoteCompanyEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 659)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuoteCompanyEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Company Edit"
        CType(Me.dgAddresses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCoType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtABN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.dgTradingNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgAddresses As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dgContacts As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtABN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmbCoType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWebsite As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents dgTradingNames As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents gridNavAddress As ucGridNavigation
    Friend WithEvents gridNavContact As ucGridNavigation
    Friend WithEvents gridNavTrading As ucGridNavigation
    Friend WithEvents uspTradingNames As UgSelectionPreserve
    Friend WithEvents uspAddresses As UgSelectionPreserve
    Friend WithEvents uspContacts As UgSelectionPreserve
End Class
