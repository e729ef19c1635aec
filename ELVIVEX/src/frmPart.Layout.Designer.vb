Partial Class frmPart
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPart))
        Me.lblPART_n = New System.Windows.Forms.Label
        Me.lblCross_n = New System.Windows.Forms.Label
        Me.lblItemDesc = New System.Windows.Forms.Label
        Me.txtPART_n = New System.Windows.Forms.TextBox
        Me.txtCross_n = New System.Windows.Forms.TextBox
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtFactor = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtSales_memo = New System.Windows.Forms.TextBox
        Me.btnFactor = New System.Windows.Forms.Button
        Me.cboVend = New System.Windows.Forms.ComboBox
        Me.lblVendorMemo = New System.Windows.Forms.Label
        Me.txtVendorMemo = New System.Windows.Forms.TextBox
        Me.lblKD_NR = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnCustTarifSearch = New System.Windows.Forms.Button
        Me.lblCustValdef = New System.Windows.Forms.Label
        Me.txtCustValdef = New System.Windows.Forms.TextBox
        Me.lblCustValfunct = New System.Windows.Forms.Label
        Me.txtCustValfunct = New System.Windows.Forms.TextBox
        Me.lblCountry = New System.Windows.Forms.Label
        Me.txtCountryOrigin = New System.Windows.Forms.TextBox
        Me.lblZollBeschreibung = New System.Windows.Forms.Label
        Me.txtCustValDesc = New System.Windows.Forms.TextBox
        Me.txtCusttarif_n = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkBook = New System.Windows.Forms.CheckBox
        Me.chkOptics = New System.Windows.Forms.CheckBox
        Me.chkDangergood = New System.Windows.Forms.CheckBox
        Me.lblOptics = New System.Windows.Forms.Label
        Me.lblBook = New System.Windows.Forms.Label
        Me.lblPack_Unit = New System.Windows.Forms.Label
        Me.txtPack_Unit = New System.Windows.Forms.TextBox
        Me.lblPack_unit_qty = New System.Windows.Forms.Label
        Me.txtPack_unit_qty = New System.Windows.Forms.TextBox
        Me.lblNetweight = New System.Windows.Forms.Label
        Me.txtNetweight = New System.Windows.Forms.TextBox
        Me.lblDangergood = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txtSlowMover_U = New System.Windows.Forms.TextBox
        Me.txtSlowMover_d = New System.Windows.Forms.TextBox
        Me.chkSlowMover = New System.Windows.Forms.CheckBox
        Me.chkCompPart = New System.Windows.Forms.CheckBox
        Me.chkContractItem = New System.Windows.Forms.CheckBox
        Me.chkConsumable = New System.Windows.Forms.CheckBox
        Me.lblCheckBox = New System.Windows.Forms.Label
        Me.lblConsumable = New System.Windows.Forms.Label
        Me.lblContractItem = New System.Windows.Forms.Label
        Me.lblCompPart = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.chkOtherCost = New System.Windows.Forms.CheckBox
        Me.lblFactor = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtLastStdCost = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnRecalcAve = New System.Windows.Forms.Button
        Me.txtAveCost = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtContractCostFC = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtCurrency = New System.Windows.Forms.TextBox
        Me.txtCostFC = New System.Windows.Forms.TextBox
        Me.txtExchangeCostFC = New System.Windows.Forms.TextBox
        Me.txtLoanerCostFC = New System.Windows.Forms.TextBox
        Me.txtRepairCostFC = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkContractP_c = New System.Windows.Forms.CheckBox
        Me.chkRepairP_c = New System.Windows.Forms.CheckBox
        Me.chkLoanerP_c = New System.Windows.Forms.CheckBox
        Me.chkExchangeP_c = New System.Windows.Forms.CheckBox
        Me.chkListP_c = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtListP_U = New System.Windows.Forms.TextBox
        Me.txtExchangeP_U = New System.Windows.Forms.TextBox
        Me.txtLoanerP_U = New System.Windows.Forms.TextBox
        Me.txtRepairP_U = New System.Windows.Forms.TextBox
        Me.txtContractP_U = New System.Windows.Forms.TextBox
        Me.txtListP_d = New System.Windows.Forms.TextBox
        Me.txtExchangeP_d = New System.Windows.Forms.TextBox
        Me.txtLoanerP_d = New System.Windows.Forms.TextBox
        Me.txtRepairP_d = New System.Windows.Forms.TextBox
        Me.txtContractP_d = New System.Windows.Forms.TextBox
        Me.lblLISTPRICE = New System.Windows.Forms.Label
        Me.txtLISTPRICE = New System.Windows.Forms.TextBox
        Me.lblContractPrice = New System.Windows.Forms.Label
        Me.txtContractPrice = New System.Windows.Forms.TextBox
        Me.lblExchangePrice = New System.Windows.Forms.Label
        Me.txtExchangePrice = New System.Windows.Forms.TextBox
        Me.lblLoanerPrice = New System.Windows.Forms.Label
        Me.txtLoanerPrice = New System.Windows.Forms.TextBox
        Me.lblRepairPrice = New System.Windows.Forms.Label
        Me.txtRepairPrice = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txtContractCost = New System.Windows.Forms.TextBox
        Me.txtExchangeCost = New System.Windows.Forms.TextBox
        Me.txtLoanerCost = New System.Windows.Forms.TextBox
        Me.txtRepairCost = New System.Windows.Forms.TextBox
        Me.txtCost = New System.Windows.Forms.TextBox
        Me.grpVendor = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtCurrency2 = New System.Windows.Forms.TextBox
        Me.txtContractCostFC80 = New System.Windows.Forms.TextBox
        Me.txtExchangeCostFC80 = New System.Windows.Forms.TextBox
        Me.txtLoanerCostFC80 = New System.Windows.Forms.TextBox
        Me.txtRepairCostFC80 = New System.Windows.Forms.TextBox
        Me.txtCostFC80 = New System.Windows.Forms.TextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.btnOptional = New System.Windows.Forms.Button
        Me.btnBOMNeu = New System.Windows.Forms.Button
        Me.btnBOMBearbeiten = New System.Windows.Forms.Button
        Me.btnBOMLoeschen = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.grdParents = New BriteVan.clsDatagrid(Me.components)
        Me.grdDesc = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.grdQuote = New BriteVan.clsDatagrid(Me.components)
        Me.grdOrder = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.grdIntransit = New BriteVan.clsDatagrid(Me.components)
        Me.grdTotalShip = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label15 = New System.Windows.Forms.Label
        Me.grdScrap = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.grdXLPurch = New BriteVan.clsDatagrid(Me.components)
        Me.grdPartPurch = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.grdLoans = New BriteVan.clsDatagrid(Me.components)
        Me.grdWarehouse = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.grdCreditNotes = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.grdXLRec = New BriteVan.clsDatagrid(Me.components)
        Me.grdPartsRec = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.btnOpenLink = New System.Windows.Forms.Button
        Me.btnSysNew = New System.Windows.Forms.Button
        Me.btnSysEdit = New System.Windows.Forms.Button
        Me.btnSysDel = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.grdDetail = New BriteVan.clsDatagrid(Me.components)
        Me.pagPic = New System.Windows.Forms.TabPage
        Me.btnPic = New System.Windows.Forms.Button
        Me.txtPic = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDescLong = New System.Windows.Forms.RichTextBox
        Me.picPicture = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPopUp = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnEditPart_n = New System.Windows.Forms.Button
        Me.chkProdukt = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.grpVendor.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        CType(Me.grdParents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.grdQuote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.grdIntransit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTotalShip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.grdScrap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdXLPurch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPartPurch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.grdLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.grdCreditNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.grdXLRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPartsRec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.grdDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagPic.SuspendLayout()
        CType(Me.picPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPART_n
        '
        Me.lblPART_n.Location = New System.Drawing.Point(8, 8)
        Me.lblPART_n.Name = "lblPART_n"
        Me.lblPART_n.Size = New System.Drawing.Size(64, 23)
        Me.lblPART_n.TabIndex = 2
        Me.lblPART_n.Text = "PART_n"
        '
        'lblCross_n
        '
        Me.lblCross_n.Location = New System.Drawing.Point(8, 32)
        Me.lblCross_n.Name = "lblCross_n"
        Me.lblCross_n.Size = New System.Drawing.Size(64, 23)
        Me.lblCross_n.TabIndex = 4
        Me.lblCross_n.Text = "Cross_n"
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(237, 8)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(56, 23)
        Me.lblItemDesc.TabIndex = 6
        Me.lblItemDesc.Text = "ItemDesc"
        '
        'txtPART_n
        '
        Me.txtPART_n.Location = New System.Drawing.Point(65, 8)
        Me.txtPART_n.MaxLength = 25
        Me.txtPART_n.Name = "txtPART_n"
        Me.txtPART_n.ReadOnly = True
        Me.txtPART_n.Size = New System.Drawing.Size(128, 20)
        Me.txtPART_n.TabIndex = 1
        '
        'txtCross_n
        '
        Me.txtCross_n.Location = New System.Drawing.Point(65, 32)
        Me.txtCross_n.MaxLength = 30
        Me.txtCross_n.Name = "txtCross_n"
        Me.txtCross_n.Size = New System.Drawing.Size(128, 20)
        Me.txtCross_n.TabIndex = 4
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(296, 8)
        Me.txtItemDesc.MaxLength = 40
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(272, 20)
        Me.txtItemDesc.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.pagPic)
        Me.TabControl1.Location = New System.Drawing.Point(0, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(992, 536)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtFactor)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.txtSales_memo)
        Me.TabPage1.Controls.Add(Me.btnFactor)
        Me.TabPage1.Controls.Add(Me.cboVend)
        Me.TabPage1.Controls.Add(Me.lblVendorMemo)
        Me.TabPage1.Controls.Add(Me.txtVendorMemo)
        Me.TabPage1.Controls.Add(Me.lblKD_NR)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.lblFactor)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.grpVendor)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(984, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Price/Cost"
        '
        'txtFactor
        '
        Me.txtFactor.Location = New System.Drawing.Point(296, 288)
        Me.txtFactor.MaxLength = 50
        Me.txtFactor.Name = "txtFactor"
        Me.txtFactor.ReadOnly = True
        Me.txtFactor.Size = New System.Drawing.Size(144, 20)
        Me.txtFactor.TabIndex = 44
        Me.txtFactor.TabStop = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 216)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 23)
        Me.Label22.TabIndex = 220
        Me.Label22.Text = "Sales Memo"
        '
        'txtSales_memo
        '
        Me.txtSales_memo.Location = New System.Drawing.Point(80, 216)
        Me.txtSales_memo.Multiline = True
        Me.txtSales_memo.Name = "txtSales_memo"
        Me.txtSales_memo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSales_memo.Size = New System.Drawing.Size(880, 56)
        Me.txtSales_memo.TabIndex = 37
        '
        'btnFactor
        '
        Me.btnFactor.Location = New System.Drawing.Point(192, 448)
        Me.btnFactor.Name = "btnFactor"
        Me.btnFactor.Size = New System.Drawing.Size(96, 23)
        Me.btnFactor.TabIndex = 47
        Me.btnFactor.Text = "Factor"
        '
        'cboVend
        '
        Me.cboVend.Location = New System.Drawing.Point(296, 312)
        Me.cboVend.Name = "cboVend"
        Me.cboVend.Size = New System.Drawing.Size(144, 21)
        Me.cboVend.TabIndex = 45
        '
        'lblVendorMemo
        '
        Me.lblVendorMemo.Location = New System.Drawing.Point(192, 344)
        Me.lblVendorMemo.Name = "lblVendorMemo"
        Me.lblVendorMemo.Size = New System.Drawing.Size(100, 23)
        Me.lblVendorMemo.TabIndex = 215
        Me.lblVendorMemo.Text = "VendorMemo"
        '
        'txtVendorMemo
        '
        Me.txtVendorMemo.Location = New System.Drawing.Point(296, 344)
        Me.txtVendorMemo.Multiline = True
        Me.txtVendorMemo.Name = "txtVendorMemo"
        Me.txtVendorMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtVendorMemo.Size = New System.Drawing.Size(144, 128)
        Me.txtVendorMemo.TabIndex = 46
        '
        'lblKD_NR
        '
        Me.lblKD_NR.Location = New System.Drawing.Point(192, 320)
        Me.lblKD_NR.Name = "lblKD_NR"
        Me.lblKD_NR.Size = New System.Drawing.Size(80, 23)
        Me.lblKD_NR.TabIndex = 213
        Me.lblKD_NR.Text = "Vendor"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnCustTarifSearch)
        Me.GroupBox6.Controls.Add(Me.lblCustValdef)
        Me.GroupBox6.Controls.Add(Me.txtCustValdef)
        Me.GroupBox6.Controls.Add(Me.lblCustValfunct)
        Me.GroupBox6.Controls.Add(Me.txtCustValfunct)
        Me.GroupBox6.Controls.Add(Me.lblCountry)
        Me.GroupBox6.Controls.Add(Me.txtCountryOrigin)
        Me.GroupBox6.Controls.Add(Me.lblZollBeschreibung)
        Me.GroupBox6.Controls.Add(Me.txtCustValDesc)
        Me.GroupBox6.Controls.Add(Me.txtCusttarif_n)
        Me.GroupBox6.Location = New System.Drawing.Point(456, 280)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(248, 192)
        Me.GroupBox6.TabIndex = 48
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Customs Info"
        '
        'btnCustTarifSearch
        '
        Me.btnCustTarifSearch.Location = New System.Drawing.Point(16, 48)
        Me.btnCustTarifSearch.Name = "btnCustTarifSearch"
        Me.btnCustTarifSearch.Size = New System.Drawing.Size(96, 23)
        Me.btnCustTarifSearch.TabIndex = 50
        Me.btnCustTarifSearch.Text = "CustomTarif "
        '
        'lblCustValdef
        '
        Me.lblCustValdef.Location = New System.Drawing.Point(16, 120)
        Me.lblCustValdef.Name = "lblCustValdef"
        Me.lblCustValdef.Size = New System.Drawing.Size(100, 23)
        Me.lblCustValdef.TabIndex = 170
        Me.lblCustValdef.Text = "CustValdef"
        '
        'txtCustValdef
        '
        Me.txtCustValdef.Location = New System.Drawing.Point(120, 120)
        Me.txtCustValdef.Name = "txtCustValdef"
        Me.txtCustValdef.Size = New System.Drawing.Size(100, 20)
        Me.txtCustValdef.TabIndex = 54
        '
        'lblCustValfunct
        '
        Me.lblCustValfunct.Location = New System.Drawing.Point(16, 96)
        Me.lblCustValfunct.Name = "lblCustValfunct"
        Me.lblCustValfunct.Size = New System.Drawing.Size(100, 23)
        Me.lblCustValfunct.TabIndex = 138
        Me.lblCustValfunct.Text = "CustValfunct"
        '
        'txtCustValfunct
        '
        Me.txtCustValfunct.Location = New System.Drawing.Point(120, 96)
        Me.txtCustValfunct.Name = "txtCustValfunct"
        Me.txtCustValfunct.Size = New System.Drawing.Size(100, 20)
        Me.txtCustValfunct.TabIndex = 53
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(16, 24)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(100, 23)
        Me.lblCountry.TabIndex = 134
        Me.lblCountry.Text = "Country of Origin"
        '
        'txtCountryOrigin
        '
        Me.txtCountryOrigin.Location = New System.Drawing.Point(120, 24)
        Me.txtCountryOrigin.MaxLength = 50
        Me.txtCountryOrigin.Name = "txtCountryOrigin"
        Me.txtCountryOrigin.Size = New System.Drawing.Size(100, 20)
        Me.txtCountryOrigin.TabIndex = 49
        '
        'lblZollBeschreibung
        '
        Me.lblZollBeschreibung.Location = New System.Drawing.Point(16, 72)
        Me.lblZollBeschreibung.Name = "lblZollBeschreibung"
        Me.lblZollBeschreibung.Size = New System.Drawing.Size(100, 23)
        Me.lblZollBeschreibung.TabIndex = 136
        Me.lblZollBeschreibung.Text = "ZollBeschreibung"
        '
        'txtCustValDesc
        '
        Me.txtCustValDesc.Location = New System.Drawing.Point(120, 72)
        Me.txtCustValDesc.Name = "txtCustValDesc"
        Me.txtCustValDesc.ReadOnly = True
        Me.txtCustValDesc.Size = New System.Drawing.Size(100, 20)
        Me.txtCustValDesc.TabIndex = 52
        Me.txtCustValDesc.TabStop = False
        '
        'txtCusttarif_n
        '
        Me.txtCusttarif_n.Location = New System.Drawing.Point(120, 48)
        Me.txtCusttarif_n.MaxLength = 50
        Me.txtCusttarif_n.Name = "txtCusttarif_n"
        Me.txtCusttarif_n.Size = New System.Drawing.Size(100, 20)
        Me.txtCusttarif_n.TabIndex = 51
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkBook)
        Me.GroupBox5.Controls.Add(Me.chkOptics)
        Me.GroupBox5.Controls.Add(Me.chkDangergood)
        Me.GroupBox5.Controls.Add(Me.lblOptics)
        Me.GroupBox5.Controls.Add(Me.lblBook)
        Me.GroupBox5.Controls.Add(Me.lblPack_Unit)
        Me.GroupBox5.Controls.Add(Me.txtPack_Unit)
        Me.GroupBox5.Controls.Add(Me.lblPack_unit_qty)
        Me.GroupBox5.Controls.Add(Me.txtPack_unit_qty)
        Me.GroupBox5.Controls.Add(Me.lblNetweight)
        Me.GroupBox5.Controls.Add(Me.txtNetweight)
        Me.GroupBox5.Controls.Add(Me.lblDangergood)
        Me.GroupBox5.Location = New System.Drawing.Point(712, 280)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 192)
        Me.GroupBox5.TabIndex = 55
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Shipping Info"
        '
        'chkBook
        '
        Me.chkBook.Location = New System.Drawing.Point(120, 144)
        Me.chkBook.Name = "chkBook"
        Me.chkBook.Size = New System.Drawing.Size(16, 24)
        Me.chkBook.TabIndex = 61
        '
        'chkOptics
        '
        Me.chkOptics.Location = New System.Drawing.Point(120, 120)
        Me.chkOptics.Name = "chkOptics"
        Me.chkOptics.Size = New System.Drawing.Size(16, 24)
        Me.chkOptics.TabIndex = 60
        '
        'chkDangergood
        '
        Me.chkDangergood.Location = New System.Drawing.Point(120, 96)
        Me.chkDangergood.Name = "chkDangergood"
        Me.chkDangergood.Size = New System.Drawing.Size(16, 24)
        Me.chkDangergood.TabIndex = 59
        '
        'lblOptics
        '
        Me.lblOptics.Location = New System.Drawing.Point(16, 120)
        Me.lblOptics.Name = "lblOptics"
        Me.lblOptics.Size = New System.Drawing.Size(100, 23)
        Me.lblOptics.TabIndex = 198
        Me.lblOptics.Text = "Optics"
        '
        'lblBook
        '
        Me.lblBook.Location = New System.Drawing.Point(16, 144)
        Me.lblBook.Name = "lblBook"
        Me.lblBook.Size = New System.Drawing.Size(100, 23)
        Me.lblBook.TabIndex = 138
        Me.lblBook.Text = "Book"
        '
        'lblPack_Unit
        '
        Me.lblPack_Unit.Location = New System.Drawing.Point(16, 48)
        Me.lblPack_Unit.Name = "lblPack_Unit"
        Me.lblPack_Unit.Size = New System.Drawing.Size(100, 23)
        Me.lblPack_Unit.TabIndex = 134
        Me.lblPack_Unit.Text = "Pack_Unit"
        '
        'txtPack_Unit
        '
        Me.txtPack_Unit.Location = New System.Drawing.Point(120, 48)
        Me.txtPack_Unit.MaxLength = 3
        Me.txtPack_Unit.Name = "txtPack_Unit"
        Me.txtPack_Unit.Size = New System.Drawing.Size(100, 20)
        Me.txtPack_Unit.TabIndex = 57
        '
        'lblPack_unit_qty
        '
        Me.lblPack_unit_qty.Location = New System.Drawing.Point(16, 72)
        Me.lblPack_unit_qty.Name = "lblPack_unit_qty"
        Me.lblPack_unit_qty.Size = New System.Drawing.Size(100, 23)
        Me.lblPack_unit_qty.TabIndex = 136
        Me.lblPack_unit_qty.Text = "Pack_unit_qty"
        '
        'txtPack_unit_qty
        '
        Me.txtPack_unit_qty.Location = New System.Drawing.Point(120, 72)
        Me.txtPack_unit_qty.MaxLength = 3
        Me.txtPack_unit_qty.Name = "txtPack_unit_qty"
        Me.txtPack_unit_qty.Size = New System.Drawing.Size(100, 20)
        Me.txtPack_unit_qty.TabIndex = 58
        '
        'lblNetweight
        '
        Me.lblNetweight.Location = New System.Drawing.Point(16, 24)
        Me.lblNetweight.Name = "lblNetweight"
        Me.lblNetweight.Size = New System.Drawing.Size(100, 23)
        Me.lblNetweight.TabIndex = 130
        Me.lblNetweight.Text = "Netweight (kg)"
        '
        'txtNetweight
        '
        Me.txtNetweight.Location = New System.Drawing.Point(120, 24)
        Me.txtNetweight.Name = "txtNetweight"
        Me.txtNetweight.Size = New System.Drawing.Size(100, 20)
        Me.txtNetweight.TabIndex = 56
        '
        'lblDangergood
        '
        Me.lblDangergood.Location = New System.Drawing.Point(16, 96)
        Me.lblDangergood.Name = "lblDangergood"
        Me.lblDangergood.Size = New System.Drawing.Size(100, 23)
        Me.lblDangergood.TabIndex = 132
        Me.lblDangergood.Text = "Dangergood"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtSlowMover_U)
        Me.GroupBox8.Controls.Add(Me.txtSlowMover_d)
        Me.GroupBox8.Controls.Add(Me.chkSlowMover)
        Me.GroupBox8.Controls.Add(Me.chkCompPart)
        Me.GroupBox8.Controls.Add(Me.chkContractItem)
        Me.GroupBox8.Controls.Add(Me.chkConsumable)
        Me.GroupBox8.Controls.Add(Me.lblCheckBox)
        Me.GroupBox8.Controls.Add(Me.lblConsumable)
        Me.GroupBox8.Controls.Add(Me.lblContractItem)
        Me.GroupBox8.Controls.Add(Me.lblCompPart)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.chkOtherCost)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 280)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(168, 192)
        Me.GroupBox8.TabIndex = 38
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Info"
        '
        'txtSlowMover_U
        '
        Me.txtSlowMover_U.Location = New System.Drawing.Point(112, 144)
        Me.txtSlowMover_U.MaxLength = 3
        Me.txtSlowMover_U.Name = "txtSlowMover_U"
        Me.txtSlowMover_U.ReadOnly = True
        Me.txtSlowMover_U.Size = New System.Drawing.Size(48, 20)
        Me.txtSlowMover_U.TabIndex = 233
        '
        'txtSlowMover_d
        '
        Me.txtSlowMover_d.Location = New System.Drawing.Point(19, 144)
        Me.txtSlowMover_d.Name = "txtSlowMover_d"
        Me.txtSlowMover_d.ReadOnly = True
        Me.txtSlowMover_d.Size = New System.Drawing.Size(80, 20)
        Me.txtSlowMover_d.TabIndex = 232
        '
        'chkSlowMover
        '
        Me.chkSlowMover.AutoSize = True
        Me.chkSlowMover.Location = New System.Drawing.Point(128, 120)
        Me.chkSlowMover.Name = "chkSlowMover"
        Me.chkSlowMover.Size = New System.Drawing.Size(15, 14)
        Me.chkSlowMover.TabIndex = 42
        '
        'chkCompPart
        '
        Me.chkCompPart.AutoSize = True
        Me.chkCompPart.Location = New System.Drawing.Point(128, 96)
        Me.chkCompPart.Name = "chkCompPart"
        Me.chkCompPart.Size = New System.Drawing.Size(15, 14)
        Me.chkCompPart.TabIndex = 41
        '
        'chkContractItem
        '
        Me.chkContractItem.AutoSize = True
        Me.chkContractItem.Location = New System.Drawing.Point(128, 72)
        Me.chkContractItem.Name = "chkContractItem"
        Me.chkContractItem.Size = New System.Drawing.Size(15, 14)
        Me.chkContractItem.TabIndex = 40
        '
        'chkConsumable
        '
        Me.chkConsumable.AutoSize = True
        Me.chkConsumable.Location = New System.Drawing.Point(128, 48)
        Me.chkConsumable.Name = "chkConsumable"
        Me.chkConsumable.Size = New System.Drawing.Size(15, 14)
        Me.chkConsumable.TabIndex = 39
        '
        'lblCheckBox
        '
        Me.lblCheckBox.AutoSize = True
        Me.lblCheckBox.Location = New System.Drawing.Point(16, 120)
        Me.lblCheckBox.Name = "lblCheckBox"
        Me.lblCheckBox.Size = New System.Drawing.Size(60, 13)
        Me.lblCheckBox.TabIndex = 208
        Me.lblCheckBox.Text = "SlowMover"
        '
        'lblConsumable
        '
        Me.lblConsumable.AutoSize = True
        Me.lblConsumable.Location = New System.Drawing.Point(16, 48)
        Me.lblConsumable.Name = "lblConsumable"
        Me.lblConsumable.Size = New System.Drawing.Size(65, 13)
        Me.lblConsumable.TabIndex = 207
        Me.lblConsumable.Text = "Consumable"
        '
        'lblContractItem
        '
        Me.lblContractItem.AutoSize = True
        Me.lblContractItem.Location = New System.Drawing.Point(16, 72)
        Me.lblContractItem.Name = "lblContractItem"
        Me.lblContractItem.Size = New System.Drawing.Size(67, 13)
        Me.lblContractItem.TabIndex = 206
        Me.lblContractItem.Text = "ContractItem"
        '
        'lblCompPart
        '
        Me.lblCompPart.AutoSize = True
        Me.lblCompPart.Location = New System.Drawing.Point(16, 96)
        Me.lblCompPart.Name = "lblCompPart"
        Me.lblCompPart.Size = New System.Drawing.Size(53, 13)
        Me.lblCompPart.TabIndex = 205
        Me.lblCompPart.Text = "CompPart"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 168)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 13)
        Me.Label21.TabIndex = 219
        Me.Label21.Text = "Other Cost"
        '
        'chkOtherCost
        '
        Me.chkOtherCost.AutoSize = True
        Me.chkOtherCost.Location = New System.Drawing.Point(128, 168)
        Me.chkOtherCost.Name = "chkOtherCost"
        Me.chkOtherCost.Size = New System.Drawing.Size(15, 14)
        Me.chkOtherCost.TabIndex = 43
        '
        'lblFactor
        '
        Me.lblFactor.Location = New System.Drawing.Point(192, 296)
        Me.lblFactor.Name = "lblFactor"
        Me.lblFactor.Size = New System.Drawing.Size(88, 23)
        Me.lblFactor.TabIndex = 205
        Me.lblFactor.Text = "Factor"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtLastStdCost)
        Me.GroupBox4.Location = New System.Drawing.Point(752, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(104, 192)
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Last Cost €"
        '
        'txtLastStdCost
        '
        Me.txtLastStdCost.Location = New System.Drawing.Point(8, 56)
        Me.txtLastStdCost.Name = "txtLastStdCost"
        Me.txtLastStdCost.ReadOnly = True
        Me.txtLastStdCost.Size = New System.Drawing.Size(88, 20)
        Me.txtLastStdCost.TabIndex = 207
        Me.txtLastStdCost.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnRecalcAve)
        Me.GroupBox3.Controls.Add(Me.txtAveCost)
        Me.GroupBox3.Location = New System.Drawing.Point(856, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(104, 192)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Av Cost €"
        '
        'btnRecalcAve
        '
        Me.btnRecalcAve.Location = New System.Drawing.Point(8, 80)
        Me.btnRecalcAve.Name = "btnRecalcAve"
        Me.btnRecalcAve.Size = New System.Drawing.Size(88, 24)
        Me.btnRecalcAve.TabIndex = 214
        Me.btnRecalcAve.Text = "Recalc Ave"
        '
        'txtAveCost
        '
        Me.txtAveCost.Location = New System.Drawing.Point(8, 56)
        Me.txtAveCost.Name = "txtAveCost"
        Me.txtAveCost.ReadOnly = True
        Me.txtAveCost.Size = New System.Drawing.Size(88, 20)
        Me.txtAveCost.TabIndex = 213
        Me.txtAveCost.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtContractCostFC)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txtCurrency)
        Me.GroupBox2.Controls.Add(Me.txtCostFC)
        Me.GroupBox2.Controls.Add(Me.txtExchangeCostFC)
        Me.GroupBox2.Controls.Add(Me.txtLoanerCostFC)
        Me.GroupBox2.Controls.Add(Me.txtRepairCostFC)
        Me.GroupBox2.Location = New System.Drawing.Point(416, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(114, 192)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cost (100%)"
        '
        'txtContractCostFC
        '
        Me.txtContractCostFC.Location = New System.Drawing.Point(8, 152)
        Me.txtContractCostFC.Name = "txtContractCostFC"
        Me.txtContractCostFC.Size = New System.Drawing.Size(100, 20)
        Me.txtContractCostFC.TabIndex = 33
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 24)
        Me.Label20.TabIndex = 209
        Me.Label20.Text = "in"
        '
        'txtCurrency
        '
        Me.txtCurrency.Location = New System.Drawing.Point(48, 24)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.ReadOnly = True
        Me.txtCurrency.Size = New System.Drawing.Size(56, 20)
        Me.txtCurrency.TabIndex = 28
        Me.txtCurrency.TabStop = False
        '
        'txtCostFC
        '
        Me.txtCostFC.Location = New System.Drawing.Point(8, 56)
        Me.txtCostFC.Name = "txtCostFC"
        Me.txtCostFC.Size = New System.Drawing.Size(100, 20)
        Me.txtCostFC.TabIndex = 29
        '
        'txtExchangeCostFC
        '
        Me.txtExchangeCostFC.Location = New System.Drawing.Point(8, 80)
        Me.txtExchangeCostFC.Name = "txtExchangeCostFC"
        Me.txtExchangeCostFC.Size = New System.Drawing.Size(100, 20)
        Me.txtExchangeCostFC.TabIndex = 30
        '
        'txtLoanerCostFC
        '
        Me.txtLoanerCostFC.Location = New System.Drawing.Point(8, 104)
        Me.txtLoanerCostFC.Name = "txtLoanerCostFC"
        Me.txtLoanerCostFC.Size = New System.Drawing.Size(100, 20)
        Me.txtLoanerCostFC.TabIndex = 31
        '
        'txtRepairCostFC
        '
        Me.txtRepairCostFC.Location = New System.Drawing.Point(8, 128)
        Me.txtRepairCostFC.Name = "txtRepairCostFC"
        Me.txtRepairCostFC.Size = New System.Drawing.Size(100, 20)
        Me.txtRepairCostFC.TabIndex = 32
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkContractP_c)
        Me.GroupBox1.Controls.Add(Me.chkRepairP_c)
        Me.GroupBox1.Controls.Add(Me.chkLoanerP_c)
        Me.GroupBox1.Controls.Add(Me.chkExchangeP_c)
        Me.GroupBox1.Controls.Add(Me.chkListP_c)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtListP_U)
        Me.GroupBox1.Controls.Add(Me.txtExchangeP_U)
        Me.GroupBox1.Controls.Add(Me.txtLoanerP_U)
        Me.GroupBox1.Controls.Add(Me.txtRepairP_U)
        Me.GroupBox1.Controls.Add(Me.txtContractP_U)
        Me.GroupBox1.Controls.Add(Me.txtListP_d)
        Me.GroupBox1.Controls.Add(Me.txtExchangeP_d)
        Me.GroupBox1.Controls.Add(Me.txtLoanerP_d)
        Me.GroupBox1.Controls.Add(Me.txtRepairP_d)
        Me.GroupBox1.Controls.Add(Me.txtContractP_d)
        Me.GroupBox1.Controls.Add(Me.lblLISTPRICE)
        Me.GroupBox1.Controls.Add(Me.txtLISTPRICE)
        Me.GroupBox1.Controls.Add(Me.lblContractPrice)
        Me.GroupBox1.Controls.Add(Me.txtContractPrice)
        Me.GroupBox1.Controls.Add(Me.lblExchangePrice)
        Me.GroupBox1.Controls.Add(Me.txtExchangePrice)
        Me.GroupBox1.Controls.Add(Me.lblLoanerPrice)
        Me.GroupBox1.Controls.Add(Me.txtLoanerPrice)
        Me.GroupBox1.Controls.Add(Me.lblRepairPrice)
        Me.GroupBox1.Controls.Add(Me.txtRepairPrice)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 192)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Price €"
        '
        'chkContractP_c
        '
        Me.chkContractP_c.Location = New System.Drawing.Point(224, 152)
        Me.chkContractP_c.Name = "chkContractP_c"
        Me.chkContractP_c.Size = New System.Drawing.Size(16, 24)
        Me.chkContractP_c.TabIndex = 24
        '
        'chkRepairP_c
        '
        Me.chkRepairP_c.Location = New System.Drawing.Point(224, 128)
        Me.chkRepairP_c.Name = "chkRepairP_c"
        Me.chkRepairP_c.Size = New System.Drawing.Size(16, 24)
        Me.chkRepairP_c.TabIndex = 20
        '
        'chkLoanerP_c
        '
        Me.chkLoanerP_c.Location = New System.Drawing.Point(224, 104)
        Me.chkLoanerP_c.Name = "chkLoanerP_c"
        Me.chkLoanerP_c.Size = New System.Drawing.Size(16, 24)
        Me.chkLoanerP_c.TabIndex = 16
        '
        'chkExchangeP_c
        '
        Me.chkExchangeP_c.Location = New System.Drawing.Point(224, 80)
        Me.chkExchangeP_c.Name = "chkExchangeP_c"
        Me.chkExchangeP_c.Size = New System.Drawing.Size(16, 24)
        Me.chkExchangeP_c.TabIndex = 12
        '
        'chkListP_c
        '
        Me.chkListP_c.Location = New System.Drawing.Point(224, 56)
        Me.chkListP_c.Name = "chkListP_c"
        Me.chkListP_c.Size = New System.Drawing.Size(16, 24)
        Me.chkListP_c.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(224, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 23)
        Me.Label3.TabIndex = 232
        Me.Label3.Text = "A"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(344, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 23)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "User"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(256, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 230
        Me.Label1.Text = "Date"
        '
        'txtListP_U
        '
        Me.txtListP_U.Location = New System.Drawing.Point(344, 56)
        Me.txtListP_U.MaxLength = 3
        Me.txtListP_U.Name = "txtListP_U"
        Me.txtListP_U.Size = New System.Drawing.Size(48, 20)
        Me.txtListP_U.TabIndex = 10
        '
        'txtExchangeP_U
        '
        Me.txtExchangeP_U.Location = New System.Drawing.Point(344, 80)
        Me.txtExchangeP_U.MaxLength = 3
        Me.txtExchangeP_U.Name = "txtExchangeP_U"
        Me.txtExchangeP_U.Size = New System.Drawing.Size(48, 20)
        Me.txtExchangeP_U.TabIndex = 14
        '
        'txtLoanerP_U
        '
        Me.txtLoanerP_U.Location = New System.Drawing.Point(344, 104)
        Me.txtLoanerP_U.MaxLength = 3
        Me.txtLoanerP_U.Name = "txtLoanerP_U"
        Me.txtLoanerP_U.Size = New System.Drawing.Size(48, 20)
        Me.txtLoanerP_U.TabIndex = 18
        '
        'txtRepairP_U
        '
        Me.txtRepairP_U.Location = New System.Drawing.Point(344, 128)
        Me.txtRepairP_U.MaxLength = 3
        Me.txtRepairP_U.Name = "txtRepairP_U"
        Me.txtRepairP_U.Size = New System.Drawing.Size(48, 20)
        Me.txtRepairP_U.TabIndex = 22
        '
        'txtContractP_U
        '
        Me.txtContractP_U.Location = New System.Drawing.Point(344, 152)
        Me.txtContractP_U.MaxLength = 3
        Me.txtContractP_U.Name = "txtContractP_U"
        Me.txtContractP_U.Size = New System.Drawing.Size(48, 20)
        Me.txtContractP_U.TabIndex = 26
        '
        'txtListP_d
        '
        Me.txtListP_d.Location = New System.Drawing.Point(256, 56)
        Me.txtListP_d.Name = "txtListP_d"
        Me.txtListP_d.Size = New System.Drawing.Size(80, 20)
        Me.txtListP_d.TabIndex = 9
        '
        'txtExchangeP_d
        '
        Me.txtExchangeP_d.Location = New System.Drawing.Point(256, 80)
        Me.txtExchangeP_d.Name = "txtExchangeP_d"
        Me.txtExchangeP_d.Size = New System.Drawing.Size(80, 20)
        Me.txtExchangeP_d.TabIndex = 13
        '
        'txtLoanerP_d
        '
        Me.txtLoanerP_d.Location = New System.Drawing.Point(256, 104)
        Me.txtLoanerP_d.Name = "txtLoanerP_d"
        Me.txtLoanerP_d.Size = New System.Drawing.Size(80, 20)
        Me.txtLoanerP_d.TabIndex = 17
        '
        'txtRepairP_d
        '
        Me.txtRepairP_d.Location = New System.Drawing.Point(256, 128)
        Me.txtRepairP_d.Name = "txtRepairP_d"
        Me.txtRepairP_d.Size = New System.Drawing.Size(80, 20)
        Me.txtRepairP_d.TabIndex = 21
        '
        'txtContractP_d
        '
        Me.txtContractP_d.Location = New System.Drawing.Point(256, 152)
        Me.txtContractP_d.Name = "txtContractP_d"
        Me.txtContractP_d.Size = New System.Drawing.Size(80, 20)
        Me.txtContractP_d.TabIndex = 25
        '
        'lblLISTPRICE
        '
        Me.lblLISTPRICE.AutoSize = True
        Me.lblLISTPRICE.Location = New System.Drawing.Point(8, 56)
        Me.lblLISTPRICE.Name = "lblLISTPRICE"
        Me.lblLISTPRICE.Size = New System.Drawing.Size(69, 13)
        Me.lblLISTPRICE.TabIndex = 210
        Me.lblLISTPRICE.Text = "Listprice (VK)"
        '
        'txtLISTPRICE
        '
        Me.txtLISTPRICE.Location = New System.Drawing.Point(128, 56)
        Me.txtLISTPRICE.Name = "txtLISTPRICE"
        Me.txtLISTPRICE.Size = New System.Drawing.Size(84, 20)
        Me.txtLISTPRICE.TabIndex = 7
        '
        'lblContractPrice
        '
        Me.lblContractPrice.AutoSize = True
        Me.lblContractPrice.Location = New System.Drawing.Point(8, 152)
        Me.lblContractPrice.Name = "lblContractPrice"
        Me.lblContractPrice.Size = New System.Drawing.Size(105, 13)
        Me.lblContractPrice.TabIndex = 200
        Me.lblContractPrice.Text = "ContractPrice/month"
        '
        'txtContractPrice
        '
        Me.txtContractPrice.Location = New System.Drawing.Point(128, 152)
        Me.txtContractPrice.Name = "txtContractPrice"
        Me.txtContractPrice.Size = New System.Drawing.Size(84, 20)
        Me.txtContractPrice.TabIndex = 23
        '
        'lblExchangePrice
        '
        Me.lblExchangePrice.AutoSize = True
        Me.lblExchangePrice.Location = New System.Drawing.Point(8, 80)
        Me.lblExchangePrice.Name = "lblExchangePrice"
        Me.lblExchangePrice.Size = New System.Drawing.Size(79, 13)
        Me.lblExchangePrice.TabIndex = 202
        Me.lblExchangePrice.Text = "ExchangePrice"
        '
        'txtExchangePrice
        '
        Me.txtExchangePrice.Location = New System.Drawing.Point(128, 80)
        Me.txtExchangePrice.Name = "txtExchangePrice"
        Me.txtExchangePrice.Size = New System.Drawing.Size(84, 20)
        Me.txtExchangePrice.TabIndex = 11
        '
        'lblLoanerPrice
        '
        Me.lblLoanerPrice.AutoSize = True
        Me.lblLoanerPrice.Location = New System.Drawing.Point(8, 104)
        Me.lblLoanerPrice.Name = "lblLoanerPrice"
        Me.lblLoanerPrice.Size = New System.Drawing.Size(95, 13)
        Me.lblLoanerPrice.TabIndex = 204
        Me.lblLoanerPrice.Text = "LoanerPrice/week"
        '
        'txtLoanerPrice
        '
        Me.txtLoanerPrice.Location = New System.Drawing.Point(128, 104)
        Me.txtLoanerPrice.Name = "txtLoanerPrice"
        Me.txtLoanerPrice.Size = New System.Drawing.Size(84, 20)
        Me.txtLoanerPrice.TabIndex = 15
        '
        'lblRepairPrice
        '
        Me.lblRepairPrice.AutoSize = True
        Me.lblRepairPrice.Location = New System.Drawing.Point(8, 128)
        Me.lblRepairPrice.Name = "lblRepairPrice"
        Me.lblRepairPrice.Size = New System.Drawing.Size(62, 13)
        Me.lblRepairPrice.TabIndex = 206
        Me.lblRepairPrice.Text = "RepairPrice"
        '
        'txtRepairPrice
        '
        Me.txtRepairPrice.Location = New System.Drawing.Point(128, 128)
        Me.txtRepairPrice.Name = "txtRepairPrice"
        Me.txtRepairPrice.Size = New System.Drawing.Size(84, 20)
        Me.txtRepairPrice.TabIndex = 19
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtContractCost)
        Me.GroupBox7.Controls.Add(Me.txtExchangeCost)
        Me.GroupBox7.Controls.Add(Me.txtLoanerCost)
        Me.GroupBox7.Controls.Add(Me.txtRepairCost)
        Me.GroupBox7.Controls.Add(Me.txtCost)
        Me.GroupBox7.Location = New System.Drawing.Point(640, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(112, 192)
        Me.GroupBox7.TabIndex = 34
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Cost €"
        '
        'txtContractCost
        '
        Me.txtContractCost.Location = New System.Drawing.Point(10, 152)
        Me.txtContractCost.Name = "txtContractCost"
        Me.txtContractCost.ReadOnly = True
        Me.txtContractCost.Size = New System.Drawing.Size(94, 20)
        Me.txtContractCost.TabIndex = 211
        Me.txtContractCost.TabStop = False
        '
        'txtExchangeCost
        '
        Me.txtExchangeCost.Location = New System.Drawing.Point(10, 80)
        Me.txtExchangeCost.Name = "txtExchangeCost"
        Me.txtExchangeCost.ReadOnly = True
        Me.txtExchangeCost.Size = New System.Drawing.Size(94, 20)
        Me.txtExchangeCost.TabIndex = 208
        Me.txtExchangeCost.TabStop = False
        '
        'txtLoanerCost
        '
        Me.txtLoanerCost.Location = New System.Drawing.Point(10, 104)
        Me.txtLoanerCost.Name = "txtLoanerCost"
        Me.txtLoanerCost.ReadOnly = True
        Me.txtLoanerCost.Size = New System.Drawing.Size(94, 20)
        Me.txtLoanerCost.TabIndex = 209
        Me.txtLoanerCost.TabStop = False
        '
        'txtRepairCost
        '
        Me.txtRepairCost.Location = New System.Drawing.Point(10, 128)
        Me.txtRepairCost.Name = "txtRepairCost"
        Me.txtRepairCost.ReadOnly = True
        Me.txtRepairCost.Size = New System.Drawing.Size(94, 20)
        Me.txtRepairCost.TabIndex = 210
        Me.txtRepairCost.TabStop = False
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(10, 56)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.ReadOnly = True
        Me.txtCost.Size = New System.Drawing.Size(94, 20)
        Me.txtCost.TabIndex = 207
        Me.txtCost.TabStop = False
        '
        'grpVendor
        '
        Me.grpVendor.Controls.Add(Me.Label23)
        Me.grpVendor.Controls.Add(Me.txtCurrency2)
        Me.grpVendor.Controls.Add(Me.txtContractCostFC80)
        Me.grpVendor.Controls.Add(Me.txtExchangeCostFC80)
        Me.grpVendor.Controls.Add(Me.txtLoanerCostFC80)
        Me.grpVendor.Controls.Add(Me.txtRepairCostFC80)
        Me.grpVendor.Controls.Add(Me.txtCostFC80)
        Me.grpVendor.Location = New System.Drawing.Point(528, 16)
        Me.grpVendor.Name = "grpVendor"
        Me.grpVendor.Size = New System.Drawing.Size(112, 192)
        Me.grpVendor.TabIndex = 212
        Me.grpVendor.TabStop = False
        Me.grpVendor.Text = "Cost 80%"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(16, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 24)
        Me.Label23.TabIndex = 213
        Me.Label23.Text = "in"
        '
        'txtCurrency2
        '
        Me.txtCurrency2.Location = New System.Drawing.Point(48, 24)
        Me.txtCurrency2.Name = "txtCurrency2"
        Me.txtCurrency2.ReadOnly = True
        Me.txtCurrency2.Size = New System.Drawing.Size(56, 20)
        Me.txtCurrency2.TabIndex = 212
        Me.txtCurrency2.TabStop = False
        '
        'txtContractCostFC80
        '
        Me.txtContractCostFC80.Location = New System.Drawing.Point(10, 152)
        Me.txtContractCostFC80.Name = "txtContractCostFC80"
        Me.txtContractCostFC80.ReadOnly = True
        Me.txtContractCostFC80.Size = New System.Drawing.Size(94, 20)
        Me.txtContractCostFC80.TabIndex = 211
        Me.txtContractCostFC80.TabStop = False
        '
        'txtExchangeCostFC80
        '
        Me.txtExchangeCostFC80.Location = New System.Drawing.Point(10, 80)
        Me.txtExchangeCostFC80.Name = "txtExchangeCostFC80"
        Me.txtExchangeCostFC80.ReadOnly = True
        Me.txtExchangeCostFC80.Size = New System.Drawing.Size(94, 20)
        Me.txtExchangeCostFC80.TabIndex = 208
        Me.txtExchangeCostFC80.TabStop = False
        '
        'txtLoanerCostFC80
        '
        Me.txtLoanerCostFC80.Location = New System.Drawing.Point(10, 104)
        Me.txtLoanerCostFC80.Name = "txtLoanerCostFC80"
        Me.txtLoanerCostFC80.ReadOnly = True
        Me.txtLoanerCostFC80.Size = New System.Drawing.Size(94, 20)
        Me.txtLoanerCostFC80.TabIndex = 209
        Me.txtLoanerCostFC80.TabStop = False
        '
        'txtRepairCostFC80
        '
        Me.txtRepairCostFC80.Location = New System.Drawing.Point(10, 128)
        Me.txtRepairCostFC80.Name = "txtRepairCostFC80"
        Me.txtRepairCostFC80.ReadOnly = True
        Me.txtRepairCostFC80.Size = New System.Drawing.Size(94, 20)
        Me.txtRepairCostFC80.TabIndex = 210
        Me.txtRepairCostFC80.TabStop = False
        '
        'txtCostFC80
        '
        Me.txtCostFC80.Location = New System.Drawing.Point(10, 56)
        Me.txtCostFC80.Name = "txtCostFC80"
        Me.txtCostFC80.ReadOnly = True
        Me.txtCostFC80.Size = New System.Drawing.Size(94, 20)
        Me.txtCostFC80.TabIndex = 207
        Me.txtCostFC80.TabStop = False
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.btnOptional)
        Me.TabPage10.Controls.Add(Me.btnBOMNeu)
        Me.TabPage10.Controls.Add(Me.btnBOMBearbeiten)
        Me.TabPage10.Controls.Add(Me.btnBOMLoeschen)
        Me.TabPage10.Controls.Add(Me.Label16)
        Me.TabPage10.Controls.Add(Me.Label17)
        Me.TabPage10.Controls.Add(Me.grdParents)
        Me.TabPage10.Controls.Add(Me.grdDesc)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(984, 510)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "BOM"
        '
        'btnOptional
        '
        Me.btnOptional.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOptional.Location = New System.Drawing.Point(510, 24)
        Me.btnOptional.Name = "btnOptional"
        Me.btnOptional.Size = New System.Drawing.Size(108, 23)
        Me.btnOptional.TabIndex = 50
        Me.btnOptional.Text = "Toggle Optional"
        '
        'btnBOMNeu
        '
        Me.btnBOMNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBOMNeu.Location = New System.Drawing.Point(510, 406)
        Me.btnBOMNeu.Name = "btnBOMNeu"
        Me.btnBOMNeu.Size = New System.Drawing.Size(108, 23)
        Me.btnBOMNeu.TabIndex = 47
        Me.btnBOMNeu.Text = "New"
        '
        'btnBOMBearbeiten
        '
        Me.btnBOMBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBOMBearbeiten.Location = New System.Drawing.Point(510, 438)
        Me.btnBOMBearbeiten.Name = "btnBOMBearbeiten"
        Me.btnBOMBearbeiten.Size = New System.Drawing.Size(108, 23)
        Me.btnBOMBearbeiten.TabIndex = 48
        Me.btnBOMBearbeiten.Text = "Edit"
        '
        'btnBOMLoeschen
        '
        Me.btnBOMLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBOMLoeschen.Location = New System.Drawing.Point(510, 470)
        Me.btnBOMLoeschen.Name = "btnBOMLoeschen"
        Me.btnBOMLoeschen.Size = New System.Drawing.Size(108, 23)
        Me.btnBOMLoeschen.TabIndex = 49
        Me.btnBOMLoeschen.Text = "Delete"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(624, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 16)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Parent"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 16)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Child"
        '
        'grdParents
        '
        Me.grdParents.CaptionVisible = False
        Me.grdParents.DataMember = ""
        Me.grdParents.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdParents.Location = New System.Drawing.Point(624, 24)
        Me.grdParents.Name = "grdParents"
        Me.grdParents.ReadOnly = True
        Me.grdParents.Size = New System.Drawing.Size(328, 472)
        Me.grdParents.TabIndex = 21
        '
        'grdDesc
        '
        Me.grdDesc.CaptionVisible = False
        Me.grdDesc.DataMember = ""
        Me.grdDesc.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDesc.Location = New System.Drawing.Point(8, 24)
        Me.grdDesc.Name = "grdDesc"
        Me.grdDesc.ReadOnly = True
        Me.grdDesc.Size = New System.Drawing.Size(496, 472)
        Me.grdDesc.TabIndex = 20
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label12)
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.grdQuote)
        Me.TabPage6.Controls.Add(Me.grdOrder)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(984, 510)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Quote/Order"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 240)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Quote"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Order"
        '
        'grdQuote
        '
        Me.grdQuote.CaptionVisible = False
        Me.grdQuote.DataMember = ""
        Me.grdQuote.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdQuote.Location = New System.Drawing.Point(8, 256)
        Me.grdQuote.Name = "grdQuote"
        Me.grdQuote.ReadOnly = True
        Me.grdQuote.Size = New System.Drawing.Size(972, 200)
        Me.grdQuote.TabIndex = 25
        '
        'grdOrder
        '
        Me.grdOrder.CaptionVisible = False
        Me.grdOrder.DataMember = ""
        Me.grdOrder.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdOrder.Location = New System.Drawing.Point(8, 24)
        Me.grdOrder.Name = "grdOrder"
        Me.grdOrder.ReadOnly = True
        Me.grdOrder.Size = New System.Drawing.Size(972, 200)
        Me.grdOrder.TabIndex = 24
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.Label11)
        Me.TabPage5.Controls.Add(Me.grdIntransit)
        Me.TabPage5.Controls.Add(Me.grdTotalShip)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(984, 510)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Shipped"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Intransit"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Total shipped"
        '
        'grdIntransit
        '
        Me.grdIntransit.CaptionVisible = False
        Me.grdIntransit.DataMember = ""
        Me.grdIntransit.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdIntransit.Location = New System.Drawing.Point(8, 248)
        Me.grdIntransit.Name = "grdIntransit"
        Me.grdIntransit.ReadOnly = True
        Me.grdIntransit.Size = New System.Drawing.Size(972, 200)
        Me.grdIntransit.TabIndex = 25
        '
        'grdTotalShip
        '
        Me.grdTotalShip.CaptionVisible = False
        Me.grdTotalShip.DataMember = ""
        Me.grdTotalShip.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdTotalShip.Location = New System.Drawing.Point(8, 24)
        Me.grdTotalShip.Name = "grdTotalShip"
        Me.grdTotalShip.ReadOnly = True
        Me.grdTotalShip.Size = New System.Drawing.Size(972, 200)
        Me.grdTotalShip.TabIndex = 24
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label15)
        Me.TabPage8.Controls.Add(Me.grdScrap)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(984, 510)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Scrap"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 16)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Scrapped"
        '
        'grdScrap
        '
        Me.grdScrap.CaptionVisible = False
        Me.grdScrap.DataMember = ""
        Me.grdScrap.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdScrap.Location = New System.Drawing.Point(8, 32)
        Me.grdScrap.Name = "grdScrap"
        Me.grdScrap.ReadOnly = True
        Me.grdScrap.Size = New System.Drawing.Size(728, 200)
        Me.grdScrap.TabIndex = 25
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.grdXLPurch)
        Me.TabPage3.Controls.Add(Me.grdPartPurch)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(984, 510)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Purchases"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "XL Purchase"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Parts Purchase"
        '
        'grdXLPurch
        '
        Me.grdXLPurch.CaptionVisible = False
        Me.grdXLPurch.DataMember = ""
        Me.grdXLPurch.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdXLPurch.Location = New System.Drawing.Point(8, 256)
        Me.grdXLPurch.Name = "grdXLPurch"
        Me.grdXLPurch.ReadOnly = True
        Me.grdXLPurch.Size = New System.Drawing.Size(972, 200)
        Me.grdXLPurch.TabIndex = 21
        '
        'grdPartPurch
        '
        Me.grdPartPurch.CaptionVisible = False
        Me.grdPartPurch.DataMember = ""
        Me.grdPartPurch.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdPartPurch.Location = New System.Drawing.Point(8, 24)
        Me.grdPartPurch.Name = "grdPartPurch"
        Me.grdPartPurch.ReadOnly = True
        Me.grdPartPurch.Size = New System.Drawing.Size(972, 200)
        Me.grdPartPurch.TabIndex = 20
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.grdLoans)
        Me.TabPage2.Controls.Add(Me.grdWarehouse)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(984, 510)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Warehouse"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Loans"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Warehouse"
        '
        'grdLoans
        '
        Me.grdLoans.CaptionVisible = False
        Me.grdLoans.DataMember = ""
        Me.grdLoans.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdLoans.Location = New System.Drawing.Point(8, 256)
        Me.grdLoans.Name = "grdLoans"
        Me.grdLoans.ReadOnly = True
        Me.grdLoans.Size = New System.Drawing.Size(972, 200)
        Me.grdLoans.TabIndex = 17
        '
        'grdWarehouse
        '
        Me.grdWarehouse.CaptionVisible = False
        Me.grdWarehouse.DataMember = ""
        Me.grdWarehouse.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdWarehouse.Location = New System.Drawing.Point(8, 24)
        Me.grdWarehouse.Name = "grdWarehouse"
        Me.grdWarehouse.ReadOnly = True
        Me.grdWarehouse.Size = New System.Drawing.Size(972, 200)
        Me.grdWarehouse.TabIndex = 16
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label14)
        Me.TabPage7.Controls.Add(Me.grdCreditNotes)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(984, 510)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Credit Note"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Credit Notes"
        '
        'grdCreditNotes
        '
        Me.grdCreditNotes.CaptionVisible = False
        Me.grdCreditNotes.DataMember = ""
        Me.grdCreditNotes.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdCreditNotes.Location = New System.Drawing.Point(8, 24)
        Me.grdCreditNotes.Name = "grdCreditNotes"
        Me.grdCreditNotes.ReadOnly = True
        Me.grdCreditNotes.Size = New System.Drawing.Size(972, 200)
        Me.grdCreditNotes.TabIndex = 25
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.grdXLRec)
        Me.TabPage4.Controls.Add(Me.grdPartsRec)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(984, 510)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Received"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "XL Received"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Parts Received"
        '
        'grdXLRec
        '
        Me.grdXLRec.CaptionVisible = False
        Me.grdXLRec.DataMember = ""
        Me.grdXLRec.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdXLRec.Location = New System.Drawing.Point(8, 256)
        Me.grdXLRec.Name = "grdXLRec"
        Me.grdXLRec.ReadOnly = True
        Me.grdXLRec.Size = New System.Drawing.Size(972, 200)
        Me.grdXLRec.TabIndex = 25
        '
        'grdPartsRec
        '
        Me.grdPartsRec.CaptionVisible = False
        Me.grdPartsRec.DataMember = ""
        Me.grdPartsRec.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdPartsRec.Location = New System.Drawing.Point(8, 32)
        Me.grdPartsRec.Name = "grdPartsRec"
        Me.grdPartsRec.ReadOnly = True
        Me.grdPartsRec.Size = New System.Drawing.Size(972, 200)
        Me.grdPartsRec.TabIndex = 23
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.btnOpenLink)
        Me.TabPage12.Controls.Add(Me.btnSysNew)
        Me.TabPage12.Controls.Add(Me.btnSysEdit)
        Me.TabPage12.Controls.Add(Me.btnSysDel)
        Me.TabPage12.Controls.Add(Me.Label18)
        Me.TabPage12.Controls.Add(Me.grdDetail)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(984, 510)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "Memo/Hyperlink"
        '
        'btnOpenLink
        '
        Me.btnOpenLink.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpenLink.Location = New System.Drawing.Point(832, 352)
        Me.btnOpenLink.Name = "btnOpenLink"
        Me.btnOpenLink.Size = New System.Drawing.Size(120, 23)
        Me.btnOpenLink.TabIndex = 63
        Me.btnOpenLink.Text = "Open Link"
        '
        'btnSysNew
        '
        Me.btnSysNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSysNew.Location = New System.Drawing.Point(832, 400)
        Me.btnSysNew.Name = "btnSysNew"
        Me.btnSysNew.Size = New System.Drawing.Size(120, 23)
        Me.btnSysNew.TabIndex = 64
        Me.btnSysNew.Text = "New"
        '
        'btnSysEdit
        '
        Me.btnSysEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSysEdit.Location = New System.Drawing.Point(832, 432)
        Me.btnSysEdit.Name = "btnSysEdit"
        Me.btnSysEdit.Size = New System.Drawing.Size(120, 23)
        Me.btnSysEdit.TabIndex = 65
        Me.btnSysEdit.Text = "Edit"
        '
        'btnSysDel
        '
        Me.btnSysDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSysDel.Location = New System.Drawing.Point(832, 464)
        Me.btnSysDel.Name = "btnSysDel"
        Me.btnSysDel.Size = New System.Drawing.Size(120, 23)
        Me.btnSysDel.TabIndex = 66
        Me.btnSysDel.Text = "Delete"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(296, 16)
        Me.Label18.TabIndex = 171
        Me.Label18.Text = "Hyperlinks"
        '
        'grdDetail
        '
        Me.grdDetail.CaptionVisible = False
        Me.grdDetail.DataMember = ""
        Me.grdDetail.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDetail.Location = New System.Drawing.Point(8, 24)
        Me.grdDetail.Name = "grdDetail"
        Me.grdDetail.ReadOnly = True
        Me.grdDetail.Size = New System.Drawing.Size(808, 472)
        Me.grdDetail.TabIndex = 170
        '
        'pagPic
        '
        Me.pagPic.Controls.Add(Me.btnPic)
        Me.pagPic.Controls.Add(Me.txtPic)
        Me.pagPic.Controls.Add(Me.Label25)
        Me.pagPic.Controls.Add(Me.Label24)
        Me.pagPic.Controls.Add(Me.txtDescLong)
        Me.pagPic.Controls.Add(Me.picPicture)
        Me.pagPic.Location = New System.Drawing.Point(4, 22)
        Me.pagPic.Name = "pagPic"
        Me.pagPic.Size = New System.Drawing.Size(984, 510)
        Me.pagPic.TabIndex = 12
        Me.pagPic.Text = "Picture"
        Me.pagPic.UseVisualStyleBackColor = True
        '
        'btnPic
        '
        Me.btnPic.Location = New System.Drawing.Point(946, 276)
        Me.btnPic.Name = "btnPic"
        Me.btnPic.Size = New System.Drawing.Size(26, 23)
        Me.btnPic.TabIndex = 5
        Me.btnPic.Text = "..."
        Me.btnPic.UseVisualStyleBackColor = True
        '
        'txtPic
        '
        Me.txtPic.Location = New System.Drawing.Point(660, 278)
        Me.txtPic.Name = "txtPic"
        Me.txtPic.Size = New System.Drawing.Size(285, 20)
        Me.txtPic.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(609, 281)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 13)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Picture"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(1, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 33)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Sales Description"
        '
        'txtDescLong
        '
        Me.txtDescLong.Location = New System.Drawing.Point(61, 18)
        Me.txtDescLong.Name = "txtDescLong"
        Me.txtDescLong.Size = New System.Drawing.Size(529, 475)
        Me.txtDescLong.TabIndex = 1
        Me.txtDescLong.Text = ""
        '
        'picPicture
        '
        Me.picPicture.Location = New System.Drawing.Point(608, 18)
        Me.picPicture.Name = "picPicture"
        Me.picPicture.Size = New System.Drawing.Size(364, 256)
        Me.picPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPicture.TabIndex = 0
        Me.picPicture.TabStop = False
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(568, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 23)
        Me.Label19.TabIndex = 209
        Me.Label19.Text = "PopUp"
        '
        'txtPopUp
        '
        Me.txtPopUp.Location = New System.Drawing.Point(616, 8)
        Me.txtPopUp.Multiline = True
        Me.txtPopUp.Name = "txtPopUp"
        Me.txtPopUp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPopUp.Size = New System.Drawing.Size(368, 43)
        Me.txtPopUp.TabIndex = 3
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 616)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 63
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(816, 616)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 62
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnEditPart_n
        '
        Me.btnEditPart_n.Location = New System.Drawing.Point(194, 7)
        Me.btnEditPart_n.Name = "btnEditPart_n"
        Me.btnEditPart_n.Size = New System.Drawing.Size(24, 24)
        Me.btnEditPart_n.TabIndex = 210
        Me.btnEditPart_n.Text = "..."
        '
        'chkProdukt
        '
        Me.chkProdukt.AutoSize = True
        Me.chkProdukt.Location = New System.Drawing.Point(296, 34)
        Me.chkProdukt.Name = "chkProdukt"
        Me.chkProdukt.Size = New System.Drawing.Size(107, 17)
        Me.chkProdukt.TabIndex = 211
        Me.chkProdukt.Text = "Product for Sales"
        Me.chkProdukt.UseVisualStyleBackColor = True
        '
        'frmPart
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.chkProdukt)
        Me.Controls.Add(Me.btnEditPart_n)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtPopUp)
        Me.Controls.Add(Me.txtPART_n)
        Me.Controls.Add(Me.txtCross_n)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblPART_n)
        Me.Controls.Add(Me.lblCross_n)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPart"
        Me.Text = "Item master"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.grpVendor.ResumeLayout(False)
        Me.grpVendor.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        CType(Me.grdParents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDesc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.grdQuote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.grdIntransit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTotalShip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.grdScrap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdXLPurch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPartPurch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.grdLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.grdCreditNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.grdXLRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPartsRec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        CType(Me.grdDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagPic.ResumeLayout(False)
        Me.pagPic.PerformLayout()
        CType(Me.picPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
