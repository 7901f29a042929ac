<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainQuote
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
        Dim Group1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Group2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Group9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainQuote))
        Dim UltraExplorerBarItem15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem18 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Group13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem20 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem21 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem22 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem23 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem24 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.msMenu = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDBSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileLogout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpActivateSoftware = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpCheckForUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.scSplit = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.ssStatus = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.slblUpdate = New System.Windows.Forms.ToolStripStatusLabel
        Me.imlLoadingAnimation = New System.Windows.Forms.ImageList(Me.components)
        Me.timLoadingAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.timUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.msMenu.SuspendLayout()
        Me.scSplit.Panel1.SuspendLayout()
        Me.scSplit.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'msMenu
        '
        Me.msMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
        Me.msMenu.Location = New System.Drawing.Point(0, 0)
        Me.msMenu.Name = "msMenu"
        Me.msMenu.Size = New System.Drawing.Size(1016, 24)
        Me.msMenu.TabIndex = 5
        Me.msMenu.Text = "MenuStrip"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileDBSettings, Me.mnuFileSep1, Me.mnuFileLogout, Me.mnuFileExit})
        Me.mnuFile.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuFileDBSettings
        '
        Me.mnuFileDBSettings.Name = "mnuFileDBSettings"
        Me.mnuFileDBSettings.Size = New System.Drawing.Size(167, 22)
        Me.mnuFileDBSettings.Text = "Database Settings"
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Name = "mnuFileSep1"
        Me.mnuFileSep1.Size = New System.Drawing.Size(164, 6)
        '
        'mnuFileLogout
        '
        Me.mnuFileLogout.Name = "mnuFileLogout"
        Me.mnuFileLogout.Size = New System.Drawing.Size(167, 22)
        Me.mnuFileLogout.Text = "&Logout"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(167, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpActivateSoftware, Me.mnuHelpCheckForUpdates, Me.mnuHelpSep1, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpActivateSoftware
        '
        Me.mnuHelpActivateSoftware.Name = "mnuHelpActivateSoftware"
        Me.mnuHelpActivateSoftware.Size = New System.Drawing.Size(180, 22)
        Me.mnuHelpActivateSoftware.Text = "Activate Software..."
        Me.mnuHelpActivateSoftware.Visible = False
        '
        'mnuHelpCheckForUpdates
        '
        Me.mnuHelpCheckForUpdates.Name = "mnuHelpCheckForUpdates"
        Me.mnuHelpCheckForUpdates.Size = New System.Drawing.Size(180, 22)
        Me.mnuHelpCheckForUpdates.Text = "&Check for Updates..."
        '
        'mnuHelpSep1
        '
        Me.mnuHelpSep1.Name = "mnuHelpSep1"
        Me.mnuHelpSep1.Size = New System.Drawing.Size(177, 6)
        Me.mnuHelpSep1.Visible = False
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(180, 22)
        Me.mnuHelpAbout.Text = "&About"
        '
        'scSplit
        '
        Me.scSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scSplit.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.scSplit.IsSplitterFixed = True
        Me.scSplit.Location = New System.Drawing.Point(0, 24)
        Me.scSplit.Margin = New System.Windows.Forms.Padding(0)
        Me.scSplit.Name = "scSplit"
        '
        'scSplit.Panel1
        '
        Me.scSplit.Panel1.Controls.Add(Me.Panel1)
        Me.scSplit.Size = New System.Drawing.Size(1016, 686)
        Me.scSplit.SplitterDistance = 129
        Me.scSplit.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.UltraExplorerBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(129, 686)
        Me.Panel1.TabIndex = 1
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Checked = True
        UltraExplorerBarItem1.Key = "List Quotes"
        Appearance1.Image = Global.My.Resources.Resources.IconQuote
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance1
        UltraExplorerBarItem1.Text = "List Quotes"
        UltraExplorerBarItem2.Key = "List Items"
        Appearance2.Image = Global.My.Resources.Resources.IconQuote
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance2
        UltraExplorerBarItem2.Text = "List Items"
        UltraExplorerBarItem3.Key = "List Companies"
        Appearance3.Image = Global.My.Resources.Resources.IconQuote
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance3
        UltraExplorerBarItem3.Text = "List Companies"
        Group1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3})
        Group1.Key = "Quote"
        Group1.Text = "Quote"
        UltraExplorerBarItem4.Key = "Company Information"
        Appearance4.Image = Global.My.Resources.Resources.CompanyInfo
        UltraExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance4
        UltraExplorerBarItem4.Text = "Company Information"
        UltraExplorerBarItem4.Visible = False
        UltraExplorerBarItem5.Key = "Database Management"
        Appearance5.Image = Global.My.Resources.Resources.IconDatabaseSettings
        UltraExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance5
        UltraExplorerBarItem5.Text = "Database Management"
        UltraExplorerBarItem5.Visible = False
        UltraExplorerBarItem6.Key = "Security"
        UltraExplorerBarItem6.Text = "Security"
        UltraExplorerBarItem6.Visible = False
        UltraExplorerBarItem7.Key = "Options"
        UltraExplorerBarItem7.Text = "Options"
        UltraExplorerBarItem7.Visible = False
        UltraExplorerBarItem8.Key = "License Management"
        UltraExplorerBarItem8.Text = "License Management"
        UltraExplorerBarItem8.Visible = False
        UltraExplorerBarItem9.Key = "Configurations"
        UltraExplorerBarItem9.Text = "Configurations"
        UltraExplorerBarItem9.Visible = False
        UltraExplorerBarItem10.Key = "Users"
        Appearance6.Image = Global.My.Resources.Resources.IconUserAccounts
        UltraExplorerBarItem10.Settings.AppearancesLarge.Appearance = Appearance6
        UltraExplorerBarItem10.Text = "Users"
        Group2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem10})
        Group2.Key = "Administration"
        Group2.Text = "Administration"
        Group2.Visible = False
        UltraExplorerBarItem11.Key = "Companies"
        UltraExplorerBarItem11.Text = "Companies"
        UltraExplorerBarItem11.Visible = False
        UltraExplorerBarItem12.Key = "Privileges"
        Appearance7.Image = Global.My.Resources.Resources.IconUserPermissions
        UltraExplorerBarItem12.Settings.AppearancesLarge.Appearance = Appearance7
        UltraExplorerBarItem12.Text = "Privileges"
        UltraExplorerBarItem13.Key = "Departments"
        Appearance8.Image = Global.My.Resources.Resources.Departments
        UltraExplorerBarItem13.Settings.AppearancesLarge.Appearance = Appearance8
        UltraExplorerBarItem13.Text = "Departments"
        UltraExplorerBarItem14.Key = "Salutation"
        Appearance9.Image = CType(ComponentResourceManager.GetObject("Appearance9.Image"), Object)
        UltraExplorerBarItem14.Settings.AppearancesLarge.Appearance = Appearance9
        UltraExplorerBarItem14.Text = "Salutation"
        UltraExplorerBarItem15.Key = "Defaults"
        Appearance10.Image = Global.My.Resources.Resources.Defaults
        UltraExplorerBarItem15.Settings.AppearancesLarge.Appearance = Appearance10
        UltraExplorerBarItem15.Text = "Defaults"
        UltraExplorerBarItem16.Key = "Company Type"
        Appearance11.Image = CType(ComponentResourceManager.GetObject("Appearance10.Image"), Object)
        UltraExplorerBarItem16.Settings.AppearancesLarge.Appearance = Appearance11
        UltraExplorerBarItem16.Text = "Company Type"
        UltraExplorerBarItem17.Key = "Attachment Type"
        UltraExplorerBarItem17.Text = "Attachment Type"
        UltraExplorerBarItem17.Visible = False
        UltraExplorerBarItem18.Key = "Attachment"
        UltraExplorerBarItem18.Text = "Attachment"
        UltraExplorerBarItem18.Visible = False
        UltraExplorerBarItem19.Key = "Item Type"
        Appearance12.Image = Global.My.Resources.Resources.Defaults
        UltraExplorerBarItem19.Settings.AppearancesLarge.Appearance = Appearance12
        UltraExplorerBarItem19.Text = "Item Type"
        Group9.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem11, UltraExplorerBarItem12, UltraExplorerBarItem13, UltraExplorerBarItem14, UltraExplorerBarItem15, UltraExplorerBarItem16, UltraExplorerBarItem17, UltraExplorerBarItem18, UltraExplorerBarItem19})
        Group9.Key = "Maintenance"
        Group9.Text = "Maintenance"
        UltraExplorerBarItem20.Key = "Report Quote"
        Appearance13.Image = Global.My.Resources.Resources.IconReport
        UltraExplorerBarItem20.Settings.AppearancesLarge.Appearance = Appearance13
        UltraExplorerBarItem20.Text = "Quote Report"
        UltraExplorerBarItem21.Key = "Report Quote By Employee"
        Appearance14.Image = Global.My.Resources.Resources.IconReport
        UltraExplorerBarItem21.Settings.AppearancesLarge.Appearance = Appearance14
        UltraExplorerBarItem21.Text = "Quote Report By Employee"
        UltraExplorerBarItem22.Key = "Report Referral"
        Appearance15.Image = Global.My.Resources.Resources.IconReport
        UltraExplorerBarItem22.Settings.AppearancesLarge.Appearance = Appearance15
        UltraExplorerBarItem22.Text = "Referral Report"
        UltraExplorerBarItem23.Key = "Quote Conversion Timeframe"
        Appearance16.Image = Global.My.Resources.Resources.IconReport
        UltraExplorerBarItem23.Settings.AppearancesLarge.Appearance = Appearance16
        UltraExplorerBarItem23.Text = "Quote Conversion Timeframe"
        UltraExplorerBarItem24.Key = "Quote Forecast"
        Appearance17.Image = Global.My.Resources.Resources.IconReport
        UltraExplorerBarItem24.Settings.AppearancesLarge.Appearance = Appearance17
        UltraExplorerBarItem24.Text = "Quote Forecast"
        Group13.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem20, UltraExplorerBarItem21, UltraExplorerBarItem22, UltraExplorerBarItem23, UltraExplorerBarItem24})
        Group13.Key = "Reports"
        Group13.Text = "Reports"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {Group1, Group2, Group9, Group13})
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Appearance18.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraExplorerBar1.ItemSettings.AppearancesLarge.Appearance = Appearance18
        Me.UltraExplorerBar1.ItemSettings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(125, 682)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.UltraExplorerBar1.TabIndex = 0
        '
        'ssStatus
        '
        Me.ssStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.slblUpdate})
        Me.ssStatus.Location = New System.Drawing.Point(0, 710)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(1016, 22)
        Me.ssStatus.TabIndex = 11
        Me.ssStatus.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(1001, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'slblUpdate
        '
        Me.slblUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.slblUpdate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.slblUpdate.Name = "slblUpdate"
        Me.slblUpdate.Size = New System.Drawing.Size(129, 17)
        Me.slblUpdate.Text = "Checking for updates..."
        Me.slblUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.slblUpdate.Visible = False
        '
        'imlLoadingAnimation
        '
        Me.imlLoadingAnimation.ImageStream = CType(ComponentResourceManager.GetObject("imlLoadingAnimation.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlLoadingAnimation.TransparentColor = System.Drawing.Color.Transparent
        Me.imlLoadingAnimation.Images.SetKeyName(0, "0.png")
        Me.imlLoadingAnimation.Images.SetKeyName(1, "1.png")
        Me.imlLoadingAnimation.Images.SetKeyName(2, "2.png")
        Me.imlLoadingAnimation.Images.SetKeyName(3, "3.png")
        Me.imlLoadingAnimation.Images.SetKeyName(4, "4.png")
        Me.imlLoadingAnimation.Images.SetKeyName(5, "5.png")
        Me.imlLoadingAnimation.Images.SetKeyName(6, "6.png")
        Me.imlLoadingAnimation.Images.SetKeyName(7, "7.png")
        '
        'timLoadingAnimation
        '
        Me.timLoadingAnimation.Enabled = True
        '
        'timUpdateTimer
        '
        Me.timUpdateTimer.Enabled = True
        Me.timUpdateTimer.Interval = 10000
        '
        'frmMainQuote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 732)
        Me.Controls.Add(Me.scSplit)
        Me.Controls.Add(Me.ssStatus)
        Me.Controls.Add(Me.msMenu)
        Me.DoubleBuffered = True
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.msMenu
        Me.MinimumSize = New System.Drawing.Size(976, 736)
        Me.Name = "frmMainQuote"
        Me.Text = "Main"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.msMenu.ResumeLayout(False)
        Me.msMenu.PerformLayout()
        Me.scSplit.Panel1.ResumeLayout(False)
        Me.scSplit.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssStatus.ResumeLayout(False)
        Me.ssStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents scSplit As System.Windows.Forms.SplitContainer
    Friend WithEvents mnuFileLogout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpActivateSoftware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents mnuFileDBSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mnuHelpCheckForUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents slblUpdate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents imlLoadingAnimation As System.Windows.Forms.ImageList
    Friend WithEvents timLoadingAnimation As System.Windows.Forms.Timer
    Friend WithEvents timUpdateTimer As System.Windows.Forms.Timer
End Class
