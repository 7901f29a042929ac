<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuoteAddEdit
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuoteAddEdit))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSubTotal = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSectionCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnPrevSection = New Infragistics.Win.Misc.UltraButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSectionDesc = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnSaveSection = New Infragistics.Win.Misc.UltraButton()
        Me.btnDeleteSection = New Infragistics.Win.Misc.UltraButton()
        Me.btnNextSection = New Infragistics.Win.Misc.UltraButton()
        Me.btnAddSection = New Infragistics.Win.Misc.UltraButton()
        Me.lblSectionStatus = New System.Windows.Forms.Label()
        Me.dgItems = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.dgFollowup = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmbTradingName = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtEmployeeLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCustomerLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbCustomerFirstName = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCustomer = New Infragistics.Win.Misc.UltraButton()
        Me.cmbCustomer = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbEmployeeFirstName = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMessage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbQuoteDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtQuoteNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbReferral = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.tabQuote = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.tbSuccessPercentage = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblEstConversionRateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbActConversionDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.lblActConversionDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbEstConversionDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.lblExtConversionDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.lblQuoteMsg = New Infragistics.Win.Misc.UltraLabel()
        Me.btnStage = New Infragistics.Win.Misc.UltraButton()
        Me.btnReferral = New Infragistics.Win.Misc.UltraButton()
        Me.btnPayment = New Infragistics.Win.Misc.UltraButton()
        Me.chkQuoteIsVerbal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtGST = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtProfIndemnity = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtQuoteDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCurrencyVariation = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbPayment = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtLostTo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbStage = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEstimatedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtFreight = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.uebQuote = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.uspItems = New UgSelectionPreserve(Me.components)
        Me.uspFollowup = New UgSelectionPreserve(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtSectionCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSectionDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.dgFollowup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbTradingName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmployeeLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCustomerFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEmployeeFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbQuoteDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReferral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.tabQuote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabQuote.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.tbSuccessPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbActConversionDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEstConversionDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProfIndemnity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyVariation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLostTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uebQuote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.lblSubTotal)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSectionCode)
        Me.UltraTabPageControl1.Controls.Add(Me.btnPrevSection)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSectionDesc)
        Me.UltraTabPageControl1.Controls.Add(Me.btnSaveSection)
        Me.UltraTabPageControl1.Controls.Add(Me.btnDeleteSection)
        Me.UltraTabPageControl1.Controls.Add(Me.btnNextSection)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAddSection)
        Me.UltraTabPageControl1.Controls.Add(Me.lblSectionStatus)
        Me.UltraTabPageControl1.Controls.Add(Me.dgItems)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(882, 161)
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(702, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "(excl. GST)"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubTotal.AutoSize = True
        Me.lblSubTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.ForeColor = System.Drawing.Color.Red
        Me.lblSubTotal.Location = New System.Drawing.Point(788, 132)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(36, 16)
        Me.lblSubTotal.TabIndex = 57
        Me.lblSubTotal.Text = "0.00"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(700, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 16)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Sub Total: $"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Section Code:"
        '
        'txtSectionCode
        '
        Me.txtSectionCode.Location = New System.Drawing.Point(81, 3)
        Me.txtSectionCode.Name = "txtSectionCode"
        Me.txtSectionCode.ReadOnly = True
        Me.txtSectionCode.Size = New System.Drawing.Size(134, 21)
        Me.txtSectionCode.TabIndex = 59
        Me.txtSectionCode.Text = "Code"
        '
        'btnPrevSection
        '
        Me.btnPrevSection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrevSection.Location = New System.Drawing.Point(110, 135)
        Me.btnPrevSection.Name = "btnPrevSection"
        Me.btnPrevSection.Size = New System.Drawing.Size(78, 22)
        Me.btnPrevSection.TabIndex = 53
        Me.btnPrevSection.TabStop = False
        Me.btnPrevSection.Text = "Prev Section"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(232, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Name:"
        '
        'txtSectionDesc
        '
        Me.txtSectionDesc.Location = New System.Drawing.Point(273, 3)
        Me.txtSectionDesc.Name = "txtSectionDesc"
        Me.txtSectionDesc.Size = New System.Drawing.Size(262, 21)
        Me.txtSectionDesc.TabIndex = 52
        '
        'btnSaveSection
        '
        Me.btnSaveSection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveSection.Location = New System.Drawing.Point(403, 135)
        Me.btnSaveSection.Name = "btnSaveSection"
        Me.btnSaveSection.Size = New System.Drawing.Size(98, 22)
        Me.btnSaveSection.TabIndex = 55
        Me.btnSaveSection.TabStop = False
        Me.btnSaveSection.Text = "Save Section"
        '
        'btnDeleteSection
        '
        Me.btnDeleteSection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSection.Location = New System.Drawing.Point(504, 135)
        Me.btnDeleteSection.Name = "btnDeleteSection"
        Me.btnDeleteSection.Size = New System.Drawing.Size(98, 22)
        Me.btnDeleteSection.TabIndex = 54
        Me.btnDeleteSection.TabStop = False
        Me.btnDeleteSection.Text = "Delete Section"
        '
        'btnNextSection
        '
        Me.btnNextSection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNextSection.Location = New System.Drawing.Point(191, 135)
        Me.btnNextSection.Name = "btnNextSection"
        Me.btnNextSection.Size = New System.Drawing.Size(78, 22)
        Me.btnNextSection.TabIndex = 52
        Me.btnNextSection.TabStop = False
        Me.btnNextSection.Text = "Next Section"
        '
        'btnAddSection
        '
        Me.btnAddSection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddSection.Location = New System.Drawing.Point(301, 135)
        Me.btnAddSection.Name = "btnAddSection"
        Me.btnAddSection.Size = New System.Drawing.Size(98, 22)
        Me.btnAddSection.TabIndex = 51
        Me.btnAddSection.TabStop = False
        Me.btnAddSection.Text = "Add Section"
        '
        'lblSectionStatus
        '
        Me.lblSectionStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSectionStatus.AutoSize = True
        Me.lblSectionStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblSectionStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSectionStatus.ForeColor = System.Drawing.Color.Red
        Me.lblSectionStatus.Location = New System.Drawing.Point(3, 138)
        Me.lblSectionStatus.Name = "lblSectionStatus"
        Me.lblSectionStatus.Size = New System.Drawing.Size(101, 16)
        Me.lblSectionStatus.TabIndex = 6
        Me.lblSectionStatus.Text = "Section 1 of 1"
        '
        'dgItems
        '
        Me.dgItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgItems.DisplayLayout.Appearance = Appearance1
        Me.dgItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgItems.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dgItems.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgItems.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.dgItems.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgItems.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.dgItems.DisplayLayout.MaxColScrollRegions = 1
        Me.dgItems.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgItems.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgItems.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.dgItems.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgItems.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgItems.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgItems.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgItems.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.dgItems.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgItems.DisplayLayout.Override.CellAppearance = Appearance8
        Me.dgItems.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgItems.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.dgItems.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.ForeColor = System.Drawing.Color.Red
        Appearance10.TextHAlignAsString = "Left"
        Me.dgItems.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.dgItems.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgItems.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.dgItems.DisplayLayout.Override.RowAppearance = Appearance11
        Me.dgItems.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgItems.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.dgItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgItems.Location = New System.Drawing.Point(2, 28)
        Me.dgItems.Name = "dgItems"
        Me.dgItems.Size = New System.Drawing.Size(877, 102)
        Me.dgItems.TabIndex = 2
        Me.dgItems.Text = "UltraGrid1"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.dgFollowup)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(882, 161)
        '
        'dgFollowup
        '
        Me.dgFollowup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgFollowup.DisplayLayout.Appearance = Appearance13
        Me.dgFollowup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgFollowup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgFollowup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.dgFollowup.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgFollowup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.dgFollowup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgFollowup.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.dgFollowup.DisplayLayout.MaxColScrollRegions = 1
        Me.dgFollowup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgFollowup.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgFollowup.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.dgFollowup.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgFollowup.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgFollowup.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgFollowup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgFollowup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.dgFollowup.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgFollowup.DisplayLayout.Override.CellAppearance = Appearance20
        Me.dgFollowup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgFollowup.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.dgFollowup.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.ForeColor = System.Drawing.Color.Red
        Appearance22.TextHAlignAsString = "Left"
        Me.dgFollowup.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.dgFollowup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgFollowup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.dgFollowup.DisplayLayout.Override.RowAppearance = Appearance23
        Me.dgFollowup.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgFollowup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgFollowup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.dgFollowup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgFollowup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgFollowup.Location = New System.Drawing.Point(3, 3)
        Me.dgFollowup.Name = "dgFollowup"
        Me.dgFollowup.Size = New System.Drawing.Size(877, 155)
        Me.dgFollowup.TabIndex = 3
        Me.dgFollowup.Text = "dgFollowup"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.cmbTradingName)
        Me.UltraGroupBox1.Controls.Add(Me.txtEmployeeLastName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox1.Controls.Add(Me.txtCustomerLastName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.txtFax)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.txtPhone)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.cmbCustomerFirstName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.btnCustomer)
        Me.UltraGroupBox1.Controls.Add(Me.cmbCustomer)
        Me.UltraGroupBox1.Controls.Add(Me.cmbEmployeeFirstName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox1.Controls.Add(Me.txtMessage)
        Me.UltraGroupBox1.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.cmbQuoteDate)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtQuoteNo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(897, 227)
        Me.UltraGroupBox1.TabIndex = 10
        Me.UltraGroupBox1.Text = "Quote"
        '
        'cmbTradingName
        '
        Me.cmbTradingName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbTradingName.DisplayLayout.Appearance = Appearance25
        Me.cmbTradingName.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbTradingName.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbTradingName.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbTradingName.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cmbTradingName.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbTradingName.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.cmbTradingName.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbTradingName.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbTradingName.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbTradingName.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.cmbTradingName.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbTradingName.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTradingName.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbTradingName.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cmbTradingName.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbTradingName.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbTradingName.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.cmbTradingName.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cmbTradingName.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbTradingName.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cmbTradingName.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cmbTradingName.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbTradingName.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cmbTradingName.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbTradingName.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbTradingName.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbTradingName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbTradingName.Location = New System.Drawing.Point(95, 18)
        Me.cmbTradingName.Name = "cmbTradingName"
        Me.cmbTradingName.Size = New System.Drawing.Size(182, 22)
        Me.cmbTradingName.TabIndex = 1
        '
        'txtEmployeeLastName
        '
        Me.txtEmployeeLastName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmployeeLastName.Location = New System.Drawing.Point(707, 18)
        Me.txtEmployeeLastName.Name = "txtEmployeeLastName"
        Me.txtEmployeeLastName.ReadOnly = True
        Me.txtEmployeeLastName.Size = New System.Drawing.Size(184, 21)
        Me.txtEmployeeLastName.TabIndex = 100
        Me.txtEmployeeLastName.TabStop = False
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Location = New System.Drawing.Point(611, 22)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(67, 23)
        Me.UltraLabel12.TabIndex = 46
        Me.UltraLabel12.Text = "Last Name :"
        '
        'txtCustomerLastName
        '
        Me.txtCustomerLastName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomerLastName.Location = New System.Drawing.Point(707, 76)
        Me.txtCustomerLastName.Name = "txtCustomerLastName"
        Me.txtCustomerLastName.ReadOnly = True
        Me.txtCustomerLastName.Size = New System.Drawing.Size(184, 21)
        Me.txtCustomerLastName.TabIndex = 800
        Me.txtCustomerLastName.TabStop = False
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(611, 80)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(67, 23)
        Me.UltraLabel8.TabIndex = 44
        Me.UltraLabel8.Text = "Last Name :"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(389, 105)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.ReadOnly = True
        Me.txtFax.Size = New System.Drawing.Size(200, 21)
        Me.txtFax.TabIndex = 1000
        Me.txtFax.TabStop = False
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(319, 109)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(42, 23)
        Me.UltraLabel7.TabIndex = 42
        Me.UltraLabel7.Text = "Fax :"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(95, 105)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(182, 21)
        Me.txtPhone.TabIndex = 900
        Me.txtPhone.TabStop = False
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 109)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(54, 23)
        Me.UltraLabel1.TabIndex = 40
        Me.UltraLabel1.Text = "Phone :"
        '
        'cmbCustomerFirstName
        '
        Me.cmbCustomerFirstName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbCustomerFirstName.DisplayLayout.Appearance = Appearance37
        Me.cmbCustomerFirstName.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbCustomerFirstName.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCustomerFirstName.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCustomerFirstName.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.cmbCustomerFirstName.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCustomerFirstName.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.cmbCustomerFirstName.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbCustomerFirstName.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbCustomerFirstName.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbCustomerFirstName.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cmbCustomerFirstName.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbCustomerFirstName.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCustomerFirstName.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbCustomerFirstName.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cmbCustomerFirstName.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbCustomerFirstName.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCustomerFirstName.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cmbCustomerFirstName.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cmbCustomerFirstName.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbCustomerFirstName.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cmbCustomerFirstName.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cmbCustomerFirstName.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbCustomerFirstName.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cmbCustomerFirstName.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbCustomerFirstName.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbCustomerFirstName.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbCustomerFirstName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbCustomerFirstName.Location = New System.Drawing.Point(389, 76)
        Me.cmbCustomerFirstName.Name = "cmbCustomerFirstName"
        Me.cmbCustomerFirstName.Size = New System.Drawing.Size(200, 22)
        Me.cmbCustomerFirstName.TabIndex = 5
        '
        'UltraLabel6
        '
        Appearance49.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel6.Appearance = Appearance49
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(319, 80)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(69, 23)
        Me.UltraLabel6.TabIndex = 38
        Me.UltraLabel6.Text = "First Name :"
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(278, 76)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(24, 22)
        Me.btnCustomer.TabIndex = 901
        Me.btnCustomer.TabStop = False
        Me.btnCustomer.Text = "..."
        '
        'cmbCustomer
        '
        Me.cmbCustomer.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbCustomer.DisplayLayout.Appearance = Appearance50
        Me.cmbCustomer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbCustomer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCustomer.DisplayLayout.GroupByBox.Appearance = Appearance51
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCustomer.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance52
        Me.cmbCustomer.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance53.BackColor2 = System.Drawing.SystemColors.Control
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCustomer.DisplayLayout.GroupByBox.PromptAppearance = Appearance53
        Me.cmbCustomer.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbCustomer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbCustomer.DisplayLayout.Override.ActiveCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.SystemColors.Highlight
        Appearance55.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbCustomer.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.cmbCustomer.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbCustomer.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCustomer.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbCustomer.DisplayLayout.Override.CellAppearance = Appearance57
        Me.cmbCustomer.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbCustomer.DisplayLayout.Override.CellPadding = 0
        Appearance58.BackColor = System.Drawing.SystemColors.Control
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCustomer.DisplayLayout.Override.GroupByRowAppearance = Appearance58
        Appearance59.TextHAlignAsString = "Left"
        Me.cmbCustomer.DisplayLayout.Override.HeaderAppearance = Appearance59
        Me.cmbCustomer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbCustomer.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.cmbCustomer.DisplayLayout.Override.RowAppearance = Appearance60
        Me.cmbCustomer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbCustomer.DisplayLayout.Override.TemplateAddRowAppearance = Appearance61
        Me.cmbCustomer.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbCustomer.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbCustomer.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbCustomer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbCustomer.Location = New System.Drawing.Point(95, 76)
        Me.cmbCustomer.Name = "cmbCustomer"
        Me.cmbCustomer.Size = New System.Drawing.Size(182, 22)
        Me.cmbCustomer.TabIndex = 4
        '
        'cmbEmployeeFirstName
        '
        Me.cmbEmployeeFirstName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbEmployeeFirstName.DisplayLayout.Appearance = Appearance62
        Me.cmbEmployeeFirstName.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbEmployeeFirstName.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEmployeeFirstName.DisplayLayout.GroupByBox.Appearance = Appearance63
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEmployeeFirstName.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance64
        Me.cmbEmployeeFirstName.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance65.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance65.BackColor2 = System.Drawing.SystemColors.Control
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance65.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEmployeeFirstName.DisplayLayout.GroupByBox.PromptAppearance = Appearance65
        Me.cmbEmployeeFirstName.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbEmployeeFirstName.DisplayLayout.MaxRowScrollRegions = 1
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbEmployeeFirstName.DisplayLayout.Override.ActiveCellAppearance = Appearance66
        Appearance67.BackColor = System.Drawing.SystemColors.Highlight
        Appearance67.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbEmployeeFirstName.DisplayLayout.Override.ActiveRowAppearance = Appearance67
        Me.cmbEmployeeFirstName.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbEmployeeFirstName.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Me.cmbEmployeeFirstName.DisplayLayout.Override.CardAreaAppearance = Appearance68
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Appearance69.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbEmployeeFirstName.DisplayLayout.Override.CellAppearance = Appearance69
        Me.cmbEmployeeFirstName.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbEmployeeFirstName.DisplayLayout.Override.CellPadding = 0
        Appearance70.BackColor = System.Drawing.SystemColors.Control
        Appearance70.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance70.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEmployeeFirstName.DisplayLayout.Override.GroupByRowAppearance = Appearance70
        Appearance71.TextHAlignAsString = "Left"
        Me.cmbEmployeeFirstName.DisplayLayout.Override.HeaderAppearance = Appearance71
        Me.cmbEmployeeFirstName.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbEmployeeFirstName.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Me.cmbEmployeeFirstName.DisplayLayout.Override.RowAppearance = Appearance72
        Me.cmbEmployeeFirstName.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbEmployeeFirstName.DisplayLayout.Override.TemplateAddRowAppearance = Appearance73
        Me.cmbEmployeeFirstName.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbEmployeeFirstName.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbEmployeeFirstName.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbEmployeeFirstName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbEmployeeFirstName.Location = New System.Drawing.Point(389, 18)
        Me.cmbEmployeeFirstName.Name = "cmbEmployeeFirstName"
        Me.cmbEmployeeFirstName.Size = New System.Drawing.Size(200, 22)
        Me.cmbEmployeeFirstName.TabIndex = 2
        '
        'UltraLabel15
        '
        Appearance74.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel15.Appearance = Appearance74
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(319, 22)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(69, 23)
        Me.UltraLabel15.TabIndex = 31
        Me.UltraLabel15.Text = "First Name :"
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Location = New System.Drawing.Point(95, 135)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(796, 79)
        Me.txtMessage.TabIndex = 6
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.Location = New System.Drawing.Point(707, 105)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(184, 21)
        Me.txtEmail.TabIndex = 1100
        Me.txtEmail.TabStop = False
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(10, 138)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(66, 23)
        Me.UltraLabel11.TabIndex = 22
        Me.UltraLabel11.Text = "Message :"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(611, 109)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(49, 23)
        Me.UltraLabel10.TabIndex = 21
        Me.UltraLabel10.Text = "Email :"
        '
        'cmbQuoteDate
        '
        Me.cmbQuoteDate.BackColor = System.Drawing.SystemColors.Window
        Me.cmbQuoteDate.DateButtons.Add(DateButton1)
        Me.cmbQuoteDate.Location = New System.Drawing.Point(389, 48)
        Me.cmbQuoteDate.Name = "cmbQuoteDate"
        Me.cmbQuoteDate.NonAutoSizeHeight = 21
        Me.cmbQuoteDate.Size = New System.Drawing.Size(200, 21)
        Me.cmbQuoteDate.TabIndex = 3
        Me.cmbQuoteDate.Value = New Date(2010, 5, 10, 0, 0, 0, 0)
        '
        'UltraLabel5
        '
        Appearance75.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel5.Appearance = Appearance75
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 22)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel5.TabIndex = 10
        Me.UltraLabel5.Text = "Trading Name :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(319, 51)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Date :"
        '
        'txtQuoteNo
        '
        Me.txtQuoteNo.Location = New System.Drawing.Point(95, 47)
        Me.txtQuoteNo.Name = "txtQuoteNo"
        Me.txtQuoteNo.ReadOnly = True
        Me.txtQuoteNo.Size = New System.Drawing.Size(182, 21)
        Me.txtQuoteNo.TabIndex = 400
        Me.txtQuoteNo.TabStop = False
        '
        'UltraLabel3
        '
        Appearance76.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel3.Appearance = Appearance76
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 80)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(66, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Customer :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 51)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(66, 23)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Quote No. :"
        '
        'cmbReferral
        '
        Me.cmbReferral.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbReferral.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbReferral.DisplayLayout.Appearance = Appearance77
        Me.cmbReferral.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbReferral.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance78.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbReferral.DisplayLayout.GroupByBox.Appearance = Appearance78
        Appearance79.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbReferral.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance79
        Me.cmbReferral.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance80.BackColor2 = System.Drawing.SystemColors.Control
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbReferral.DisplayLayout.GroupByBox.PromptAppearance = Appearance80
        Me.cmbReferral.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbReferral.DisplayLayout.MaxRowScrollRegions = 1
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbReferral.DisplayLayout.Override.ActiveCellAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.SystemColors.Highlight
        Appearance82.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbReferral.DisplayLayout.Override.ActiveRowAppearance = Appearance82
        Me.cmbReferral.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbReferral.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Me.cmbReferral.DisplayLayout.Override.CardAreaAppearance = Appearance83
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Appearance84.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbReferral.DisplayLayout.Override.CellAppearance = Appearance84
        Me.cmbReferral.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbReferral.DisplayLayout.Override.CellPadding = 0
        Appearance85.BackColor = System.Drawing.SystemColors.Control
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbReferral.DisplayLayout.Override.GroupByRowAppearance = Appearance85
        Appearance86.TextHAlignAsString = "Left"
        Me.cmbReferral.DisplayLayout.Override.HeaderAppearance = Appearance86
        Me.cmbReferral.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbReferral.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Me.cmbReferral.DisplayLayout.Override.RowAppearance = Appearance87
        Me.cmbReferral.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbReferral.DisplayLayout.Override.TemplateAddRowAppearance = Appearance88
        Me.cmbReferral.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbReferral.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbReferral.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbReferral.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbReferral.Location = New System.Drawing.Point(119, 142)
        Me.cmbReferral.MaxDropDownItems = 100
        Me.cmbReferral.Name = "cmbReferral"
        Me.cmbReferral.Size = New System.Drawing.Size(164, 22)
        Me.cmbReferral.TabIndex = 10
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance89.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel9.Appearance = Appearance89
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(10, 146)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel9.TabIndex = 19
        Me.UltraLabel9.Text = "Referral : "
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.uebQuote)
        Me.SplitContainer1.Size = New System.Drawing.Size(1090, 679)
        Me.SplitContainer1.SplitterDistance = 907
        Me.SplitContainer1.TabIndex = 16
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.tabQuote)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 236)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(897, 200)
        Me.UltraGroupBox2.TabIndex = 13
        '
        'tabQuote
        '
        Me.tabQuote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabQuote.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabQuote.Controls.Add(Me.UltraTabPageControl1)
        Me.tabQuote.Controls.Add(Me.UltraTabPageControl2)
        Me.tabQuote.Location = New System.Drawing.Point(7, 7)
        Me.tabQuote.Name = "tabQuote"
        Me.tabQuote.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabQuote.Size = New System.Drawing.Size(886, 187)
        Me.tabQuote.TabIndex = 13
        UltraTab1.Key = "Items"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Items"
        UltraTab2.Key = "Followup"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Followup"
        Me.tabQuote.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(882, 161)
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel27)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel26)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel25)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox3.Controls.Add(Me.tbSuccessPercentage)
        Me.UltraGroupBox3.Controls.Add(Me.lblEstConversionRateLabel)
        Me.UltraGroupBox3.Controls.Add(Me.cmbActConversionDate)
        Me.UltraGroupBox3.Controls.Add(Me.lblActConversionDateLabel)
        Me.UltraGroupBox3.Controls.Add(Me.cmbEstConversionDate)
        Me.UltraGroupBox3.Controls.Add(Me.lblExtConversionDateLabel)
        Me.UltraGroupBox3.Controls.Add(Me.lblQuoteMsg)
        Me.UltraGroupBox3.Controls.Add(Me.btnStage)
        Me.UltraGroupBox3.Controls.Add(Me.btnReferral)
        Me.UltraGroupBox3.Controls.Add(Me.btnPayment)
        Me.UltraGroupBox3.Controls.Add(Me.chkQuoteIsVerbal)
        Me.UltraGroupBox3.Controls.Add(Me.txtGST)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel24)
        Me.UltraGroupBox3.Controls.Add(Me.txtProfIndemnity)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel23)
        Me.UltraGroupBox3.Controls.Add(Me.txtQuoteDescription)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel22)
        Me.UltraGroupBox3.Controls.Add(Me.txtCurrencyVariation)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel21)
        Me.UltraGroupBox3.Controls.Add(Me.cmbPayment)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel20)
        Me.UltraGroupBox3.Controls.Add(Me.txtLostTo)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel19)
        Me.UltraGroupBox3.Controls.Add(Me.cmbStage)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel18)
        Me.UltraGroupBox3.Controls.Add(Me.txtEstimatedValue)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel17)
        Me.UltraGroupBox3.Controls.Add(Me.txtFreight)
        Me.UltraGroupBox3.Controls.Add(Me.cmbReferral)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 442)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(897, 230)
        Me.UltraGroupBox3.TabIndex = 12
        Me.UltraGroupBox3.Text = "Quote Additional Details"
        '
        'UltraLabel27
        '
        Me.UltraLabel27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance90.TextHAlignAsString = "Center"
        Me.UltraLabel27.Appearance = Appearance90
        Me.UltraLabel27.Location = New System.Drawing.Point(531, 88)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(30, 17)
        Me.UltraLabel27.TabIndex = 1112
        Me.UltraLabel27.Text = "75%"
        '
        'UltraLabel26
        '
        Me.UltraLabel26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance91.TextHAlignAsString = "Center"
        Me.UltraLabel26.Appearance = Appearance91
        Me.UltraLabel26.Location = New System.Drawing.Point(459, 88)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(30, 17)
        Me.UltraLabel26.TabIndex = 1111
        Me.UltraLabel26.Text = "25%"
        '
        'UltraLabel25
        '
        Me.UltraLabel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance92.TextHAlignAsString = "Center"
        Me.UltraLabel25.Appearance = Appearance92
        Me.UltraLabel25.Location = New System.Drawing.Point(495, 88)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(30, 17)
        Me.UltraLabel25.TabIndex = 1110
        Me.UltraLabel25.Text = "50%"
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance93.TextHAlignAsString = "Center"
        Me.UltraLabel14.Appearance = Appearance93
        Me.UltraLabel14.Location = New System.Drawing.Point(557, 88)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(43, 17)
        Me.UltraLabel14.TabIndex = 1109
        Me.UltraLabel14.Text = "100%"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance94.TextHAlignAsString = "Center"
        Me.UltraLabel13.Appearance = Appearance94
        Me.UltraLabel13.Location = New System.Drawing.Point(427, 88)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(26, 17)
        Me.UltraLabel13.TabIndex = 1108
        Me.UltraLabel13.Text = "0%"
        '
        'tbSuccessPercentage
        '
        Me.tbSuccessPercentage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbSuccessPercentage.LargeChange = 1
        Me.tbSuccessPercentage.Location = New System.Drawing.Point(427, 59)
        Me.tbSuccessPercentage.MaxValue = 4
        Me.tbSuccessPercentage.Name = "tbSuccessPercentage"
        Me.tbSuccessPercentage.Size = New System.Drawing.Size(162, 29)
        Me.tbSuccessPercentage.TabIndex = 1107
        '
        'lblEstConversionRateLabel
        '
        Me.lblEstConversionRateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblEstConversionRateLabel.Location = New System.Drawing.Point(325, 62)
        Me.lblEstConversionRateLabel.Name = "lblEstConversionRateLabel"
        Me.lblEstConversionRateLabel.Size = New System.Drawing.Size(90, 23)
        Me.lblEstConversionRateLabel.TabIndex = 1106
        Me.lblEstConversionRateLabel.Text = "Est. Conv. Rate:"
        '
        'cmbActConversionDate
        '
        Me.cmbActConversionDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbActConversionDate.BackColor = System.Drawing.SystemColors.Window
        Me.cmbActConversionDate.DateButtons.Add(DateButton2)
        Me.cmbActConversionDate.Location = New System.Drawing.Point(119, 86)
        Me.cmbActConversionDate.Name = "cmbActConversionDate"
        Me.cmbActConversionDate.NonAutoSizeHeight = 21
        Me.cmbActConversionDate.Size = New System.Drawing.Size(164, 21)
        Me.cmbActConversionDate.TabIndex = 1103
        Me.cmbActConversionDate.Value = ""
        '
        'lblActConversionDateLabel
        '
        Me.lblActConversionDateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblActConversionDateLabel.Location = New System.Drawing.Point(10, 89)
        Me.lblActConversionDateLabel.Name = "lblActConversionDateLabel"
        Me.lblActConversionDateLabel.Size = New System.Drawing.Size(90, 23)
        Me.lblActConversionDateLabel.TabIndex = 1104
        Me.lblActConversionDateLabel.Text = "Act. Conv. Date:"
        '
        'cmbEstConversionDate
        '
        Me.cmbEstConversionDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbEstConversionDate.BackColor = System.Drawing.SystemColors.Window
        Me.cmbEstConversionDate.DateButtons.Add(DateButton3)
        Me.cmbEstConversionDate.Location = New System.Drawing.Point(119, 59)
        Me.cmbEstConversionDate.Name = "cmbEstConversionDate"
        Me.cmbEstConversionDate.NonAutoSizeHeight = 21
        Me.cmbEstConversionDate.Size = New System.Drawing.Size(164, 21)
        Me.cmbEstConversionDate.TabIndex = 1101
        Me.cmbEstConversionDate.Value = ""
        '
        'lblExtConversionDateLabel
        '
        Me.lblExtConversionDateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblExtConversionDateLabel.Location = New System.Drawing.Point(10, 62)
        Me.lblExtConversionDateLabel.Name = "lblExtConversionDateLabel"
        Me.lblExtConversionDateLabel.Size = New System.Drawing.Size(90, 23)
        Me.lblExtConversionDateLabel.TabIndex = 1102
        Me.lblExtConversionDateLabel.Text = "Est. Conv. Date:"
        '
        'lblQuoteMsg
        '
        Me.lblQuoteMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance95.ForeColor = System.Drawing.Color.Red
        Me.lblQuoteMsg.Appearance = Appearance95
        Me.lblQuoteMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuoteMsg.Location = New System.Drawing.Point(598, 204)
        Me.lblQuoteMsg.Name = "lblQuoteMsg"
        Me.lblQuoteMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQuoteMsg.Size = New System.Drawing.Size(293, 23)
        Me.lblQuoteMsg.TabIndex = 51
        '
        'btnStage
        '
        Me.btnStage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStage.Location = New System.Drawing.Point(284, 113)
        Me.btnStage.Name = "btnStage"
        Me.btnStage.Size = New System.Drawing.Size(24, 22)
        Me.btnStage.TabIndex = 50
        Me.btnStage.TabStop = False
        Me.btnStage.Text = "..."
        '
        'btnReferral
        '
        Me.btnReferral.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReferral.Location = New System.Drawing.Point(284, 142)
        Me.btnReferral.Name = "btnReferral"
        Me.btnReferral.Size = New System.Drawing.Size(24, 22)
        Me.btnReferral.TabIndex = 49
        Me.btnReferral.TabStop = False
        Me.btnReferral.Text = "..."
        '
        'btnPayment
        '
        Me.btnPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayment.Location = New System.Drawing.Point(591, 113)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Size = New System.Drawing.Size(24, 22)
        Me.btnPayment.TabIndex = 48
        Me.btnPayment.TabStop = False
        Me.btnPayment.Text = "..."
        '
        'chkQuoteIsVerbal
        '
        Me.chkQuoteIsVerbal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkQuoteIsVerbal.Location = New System.Drawing.Point(10, 204)
        Me.chkQuoteIsVerbal.Name = "chkQuoteIsVerbal"
        Me.chkQuoteIsVerbal.Size = New System.Drawing.Size(98, 20)
        Me.chkQuoteIsVerbal.TabIndex = 17
        Me.chkQuoteIsVerbal.Text = "Verbal Quote"
        '
        'txtGST
        '
        Me.txtGST.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGST.Location = New System.Drawing.Point(746, 142)
        Me.txtGST.Name = "txtGST"
        Me.txtGST.ReadOnly = True
        Me.txtGST.Size = New System.Drawing.Size(145, 21)
        Me.txtGST.TabIndex = 8
        '
        'UltraLabel24
        '
        Me.UltraLabel24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel24.Location = New System.Drawing.Point(634, 146)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(83, 23)
        Me.UltraLabel24.TabIndex = 47
        Me.UltraLabel24.Text = "Total Tax ($) :"
        '
        'txtProfIndemnity
        '
        Me.txtProfIndemnity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProfIndemnity.Location = New System.Drawing.Point(746, 171)
        Me.txtProfIndemnity.Name = "txtProfIndemnity"
        Me.txtProfIndemnity.Size = New System.Drawing.Size(145, 21)
        Me.txtProfIndemnity.TabIndex = 16
        '
        'UltraLabel23
        '
        Me.UltraLabel23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel23.Location = New System.Drawing.Point(634, 175)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(101, 23)
        Me.UltraLabel23.TabIndex = 45
        Me.UltraLabel23.Text = "Prof. Indemnity :"
        '
        'txtQuoteDescription
        '
        Me.txtQuoteDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQuoteDescription.Location = New System.Drawing.Point(120, 32)
        Me.txtQuoteDescription.Name = "txtQuoteDescription"
        Me.txtQuoteDescription.Size = New System.Drawing.Size(771, 21)
        Me.txtQuoteDescription.TabIndex = 7
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance96.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel22.Appearance = Appearance96
        Me.UltraLabel22.Location = New System.Drawing.Point(10, 33)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(103, 23)
        Me.UltraLabel22.TabIndex = 43
        Me.UltraLabel22.Text = "Quote Description :"
        '
        'txtCurrencyVariation
        '
        Me.txtCurrencyVariation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCurrencyVariation.Location = New System.Drawing.Point(427, 142)
        Me.txtCurrencyVariation.Name = "txtCurrencyVariation"
        Me.txtCurrencyVariation.Size = New System.Drawing.Size(162, 21)
        Me.txtCurrencyVariation.TabIndex = 13
        '
        'UltraLabel21
        '
        Me.UltraLabel21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel21.Location = New System.Drawing.Point(324, 146)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(119, 19)
        Me.UltraLabel21.TabIndex = 41
        Me.UltraLabel21.Text = "Currency Variation :"
        '
        'cmbPayment
        '
        Me.cmbPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbPayment.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPayment.DisplayLayout.Appearance = Appearance97
        Me.cmbPayment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPayment.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance98.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance98.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance98.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPayment.DisplayLayout.GroupByBox.Appearance = Appearance98
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPayment.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance99
        Me.cmbPayment.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance100.BackColor2 = System.Drawing.SystemColors.Control
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPayment.DisplayLayout.GroupByBox.PromptAppearance = Appearance100
        Me.cmbPayment.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPayment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPayment.DisplayLayout.Override.ActiveCellAppearance = Appearance101
        Appearance102.BackColor = System.Drawing.SystemColors.Highlight
        Appearance102.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPayment.DisplayLayout.Override.ActiveRowAppearance = Appearance102
        Me.cmbPayment.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPayment.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPayment.DisplayLayout.Override.CardAreaAppearance = Appearance103
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Appearance104.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPayment.DisplayLayout.Override.CellAppearance = Appearance104
        Me.cmbPayment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPayment.DisplayLayout.Override.CellPadding = 0
        Appearance105.BackColor = System.Drawing.SystemColors.Control
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPayment.DisplayLayout.Override.GroupByRowAppearance = Appearance105
        Appearance106.TextHAlignAsString = "Left"
        Me.cmbPayment.DisplayLayout.Override.HeaderAppearance = Appearance106
        Me.cmbPayment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPayment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.BorderColor = System.Drawing.Color.Silver
        Me.cmbPayment.DisplayLayout.Override.RowAppearance = Appearance107
        Me.cmbPayment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPayment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance108
        Me.cmbPayment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPayment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPayment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPayment.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPayment.Location = New System.Drawing.Point(427, 113)
        Me.cmbPayment.MaxDropDownItems = 100
        Me.cmbPayment.Name = "cmbPayment"
        Me.cmbPayment.Size = New System.Drawing.Size(162, 22)
        Me.cmbPayment.TabIndex = 12
        '
        'UltraLabel20
        '
        Me.UltraLabel20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance109.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel20.Appearance = Appearance109
        Me.UltraLabel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(324, 117)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(89, 23)
        Me.UltraLabel20.TabIndex = 38
        Me.UltraLabel20.Text = "Payment :"
        '
        'txtLostTo
        '
        Me.txtLostTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtLostTo.Location = New System.Drawing.Point(119, 171)
        Me.txtLostTo.Name = "txtLostTo"
        Me.txtLostTo.Size = New System.Drawing.Size(470, 21)
        Me.txtLostTo.TabIndex = 15
        '
        'UltraLabel19
        '
        Me.UltraLabel19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel19.Location = New System.Drawing.Point(10, 175)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(63, 23)
        Me.UltraLabel19.TabIndex = 36
        Me.UltraLabel19.Text = "Lost To :"
        '
        'cmbStage
        '
        Me.cmbStage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbStage.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Appearance110.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStage.DisplayLayout.Appearance = Appearance110
        Me.cmbStage.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStage.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance111.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance111.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance111.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStage.DisplayLayout.GroupByBox.Appearance = Appearance111
        Appearance112.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStage.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance112
        Me.cmbStage.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance113.BackColor2 = System.Drawing.SystemColors.Control
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStage.DisplayLayout.GroupByBox.PromptAppearance = Appearance113
        Me.cmbStage.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStage.DisplayLayout.MaxRowScrollRegions = 1
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStage.DisplayLayout.Override.ActiveCellAppearance = Appearance114
        Appearance115.BackColor = System.Drawing.SystemColors.Highlight
        Appearance115.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStage.DisplayLayout.Override.ActiveRowAppearance = Appearance115
        Me.cmbStage.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStage.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStage.DisplayLayout.Override.CardAreaAppearance = Appearance116
        Appearance117.BorderColor = System.Drawing.Color.Silver
        Appearance117.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStage.DisplayLayout.Override.CellAppearance = Appearance117
        Me.cmbStage.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStage.DisplayLayout.Override.CellPadding = 0
        Appearance118.BackColor = System.Drawing.SystemColors.Control
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStage.DisplayLayout.Override.GroupByRowAppearance = Appearance118
        Appearance119.TextHAlignAsString = "Left"
        Me.cmbStage.DisplayLayout.Override.HeaderAppearance = Appearance119
        Me.cmbStage.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStage.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Me.cmbStage.DisplayLayout.Override.RowAppearance = Appearance120
        Me.cmbStage.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStage.DisplayLayout.Override.TemplateAddRowAppearance = Appearance121
        Me.cmbStage.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStage.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStage.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStage.Location = New System.Drawing.Point(119, 113)
        Me.cmbStage.MaxDropDownItems = 100
        Me.cmbStage.Name = "cmbStage"
        Me.cmbStage.Size = New System.Drawing.Size(164, 22)
        Me.cmbStage.TabIndex = 9
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance122.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel18.Appearance = Appearance122
        Me.UltraLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(10, 117)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel18.TabIndex = 4
        Me.UltraLabel18.Text = "Stage :"
        '
        'txtEstimatedValue
        '
        Me.txtEstimatedValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEstimatedValue.Location = New System.Drawing.Point(746, 113)
        Me.txtEstimatedValue.Name = "txtEstimatedValue"
        Me.txtEstimatedValue.ReadOnly = True
        Me.txtEstimatedValue.Size = New System.Drawing.Size(145, 21)
        Me.txtEstimatedValue.TabIndex = 14
        Me.txtEstimatedValue.TabStop = False
        '
        'UltraLabel17
        '
        Me.UltraLabel17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel17.Location = New System.Drawing.Point(634, 117)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(113, 23)
        Me.UltraLabel17.TabIndex = 2
        Me.UltraLabel17.Text = "Estimated Value ($) :"
        '
        'txtFreight
        '
        Me.txtFreight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFreight.Location = New System.Drawing.Point(746, 84)
        Me.txtFreight.Name = "txtFreight"
        Me.txtFreight.Size = New System.Drawing.Size(145, 21)
        Me.txtFreight.TabIndex = 11
        '
        'UltraLabel16
        '
        Me.UltraLabel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel16.Location = New System.Drawing.Point(634, 88)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(101, 23)
        Me.UltraLabel16.TabIndex = 0
        Me.UltraLabel16.Text = "Freight ($) :"
        '
        'uebQuote
        '
        Me.uebQuote.Dock = System.Windows.Forms.DockStyle.Fill
        ExplorerBarItem1.Key = "Save Quote"
        Appearance123.Image = Global.My.Resources.Resources.IconSave
        ExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance123
        ExplorerBarItem1.Text = "Save"
        ExplorerBarItem2.Key = "Preview Quote"
        Appearance124.Image = Global.My.Resources.Resources.IconPreview
        ExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance124
        ExplorerBarItem2.Text = "Preview"
        ExplorerBarItem3.Key = "Email Quote"
        Appearance125.Image = Global.My.Resources.Resources.EmailQuote
        ExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance125
        ExplorerBarItem3.Text = "Email"
        ExplorerBarItem4.Key = "Chilkat Email"
        Appearance126.Image = Global.My.Resources.Resources.Email1
        ExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance126
        ExplorerBarItem4.Text = "Chilkat Email"
        ExplorerBarItem4.Visible = False
        ExplorerBarItem5.Key = "Cancel Quote"
        Appearance127.Image = Global.My.Resources.Resources.IconClose
        ExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance127
        ExplorerBarItem5.Text = "Cancel"
        ExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ExplorerBarItem1, ExplorerBarItem2, ExplorerBarItem3, ExplorerBarItem4, ExplorerBarItem5})
        ExplorerBarGroup1.Key = "Quote"
        ExplorerBarGroup1.Text = "Quote"
        ExplorerBarItem6.Key = "Insert Item"
        Appearance128.Image = Global.My.Resources.Resources.IconInsert
        ExplorerBarItem6.Settings.AppearancesLarge.Appearance = Appearance128
        ExplorerBarItem6.Text = "Insert"
        ExplorerBarItem7.Key = "Edit Item"
        Appearance129.Image = Global.My.Resources.Resources.IconEdit
        ExplorerBarItem7.Settings.AppearancesLarge.Appearance = Appearance129
        ExplorerBarItem7.Text = "Edit"
        ExplorerBarItem8.Key = "Delete Item"
        Appearance130.Image = Global.My.Resources.Resources.IconDelete
        ExplorerBarItem8.Settings.AppearancesLarge.Appearance = Appearance130
        ExplorerBarItem8.Text = "Delete"
        ExplorerBarItem9.Key = "Cancel Item"
        Appearance131.Image = Global.My.Resources.Resources.IconClose
        ExplorerBarItem9.Settings.AppearancesLarge.Appearance = Appearance131
        ExplorerBarItem9.Text = "Cancel"
        ExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ExplorerBarItem6, ExplorerBarItem7, ExplorerBarItem8, ExplorerBarItem9})
        ExplorerBarGroup2.Key = "Items"
        ExplorerBarGroup2.Text = "Items"
        ExplorerBarItem10.Key = "Email Followup"
        Appearance132.Image = Global.My.Resources.Resources.EmailFollowup
        ExplorerBarItem10.Settings.AppearancesLarge.Appearance = Appearance132
        ExplorerBarItem10.Text = "Email"
        ExplorerBarItem11.Key = "Phone Followup"
        Appearance133.Image = Global.My.Resources.Resources.Phone
        ExplorerBarItem11.Settings.AppearancesLarge.Appearance = Appearance133
        ExplorerBarItem11.Text = "Phone"
        ExplorerBarItem12.Key = "Edit Followup"
        Appearance134.Image = Global.My.Resources.Resources.IconEdit
        ExplorerBarItem12.Settings.AppearancesLarge.Appearance = Appearance134
        ExplorerBarItem12.Text = "Edit"
        ExplorerBarItem13.Key = "Delete Followup"
        Appearance135.Image = Global.My.Resources.Resources.IconDelete
        ExplorerBarItem13.Settings.AppearancesLarge.Appearance = Appearance135
        ExplorerBarItem13.Text = "Delete"
        ExplorerBarItem14.Key = "Cancel Followup"
        Appearance136.Image = Global.My.Resources.Resources.IconClose
        ExplorerBarItem14.Settings.AppearancesLarge.Appearance = Appearance136
        ExplorerBarItem14.Text = "Cancel"
        ExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ExplorerBarItem10, ExplorerBarItem11, ExplorerBarItem12, ExplorerBarItem13, ExplorerBarItem14})
        ExplorerBarGroup3.Key = "Followup"
        ExplorerBarGroup3.Text = "Followup"
        Me.uebQuote.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ExplorerBarGroup1, ExplorerBarGroup2, ExplorerBarGroup3})
        Me.uebQuote.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.uebQuote.Location = New System.Drawing.Point(0, 0)
        Me.uebQuote.Name = "uebQuote"
        Me.uebQuote.Size = New System.Drawing.Size(175, 675)
        Me.uebQuote.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.uebQuote.TabIndex = 0
        '
        'uspItems
        '
        Me.uspItems.GridControl = Me.dgItems
        Me.uspItems.IDColumnName = Nothing
        '
        'uspFollowup
        '
        Me.uspFollowup.GridControl = Me.dgFollowup
        Me.uspFollowup.IDColumnName = Nothing
        '
        'frmQuoteAddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 679)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuoteAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add / Edit Quote"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtSectionCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSectionDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dgFollowup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbTradingName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmployeeLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCustomerFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEmployeeFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbQuoteDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReferral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.tabQuote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabQuote.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.tbSuccessPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbActConversionDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEstConversionDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProfIndemnity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyVariation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLostTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uebQuote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSectionCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnPrevSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSectionDesc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnSaveSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDeleteSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNextSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblSectionStatus As System.Windows.Forms.Label
    Friend WithEvents dgItems As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dgFollowup As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmbTradingName As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtEmployeeLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCustomerLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPhone As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbCustomerFirstName As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCustomer As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbCustomer As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbEmployeeFirstName As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMessage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbQuoteDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtQuoteNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbReferral As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tbSuccessPercentage As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents lblEstConversionRateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbActConversionDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lblActConversionDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbEstConversionDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lblExtConversionDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnStage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnReferral As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnPayment As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkQuoteIsVerbal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtGST As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtProfIndemnity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtQuoteDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCurrencyVariation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbPayment As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLostTo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbStage As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEstimatedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFreight As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents uspItems As UgSelectionPreserve
    Friend WithEvents uspFollowup As UgSelectionPreserve
End Class
