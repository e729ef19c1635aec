Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblQUOTE_n = New System.Windows.Forms.Label
        Me.txtOrder_n = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cboWarranty = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnServiceOrder = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnEditStatus = New System.Windows.Forms.Button
        Me.btnChangeStatus = New System.Windows.Forms.Button
        Me.grdUpDown = New BriteVan.clsDatagrid(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtReportRemark = New System.Windows.Forms.TextBox
        Me.cboSystem = New System.Windows.Forms.ComboBox
        Me.lblSYSTEM = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtVAT_Num = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtOpenIssue = New System.Windows.Forms.TextBox
        Me.btnSalesDok = New System.Windows.Forms.Button
        Me.txtSalesDok = New System.Windows.Forms.TextBox
        Me.btnPrintLabel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtQuote_n = New System.Windows.Forms.TextBox
        Me.lblSONumber = New System.Windows.Forms.Label
        Me.txtSONumber = New System.Windows.Forms.TextBox
        Me.lblDT = New System.Windows.Forms.Label
        Me.txtDT = New System.Windows.Forms.TextBox
        Me.cboPrices = New System.Windows.Forms.ComboBox
        Me.cboShipping = New System.Windows.Forms.ComboBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.cboPriority = New BriteVan.clsComboBox
        Me.cboValidity = New System.Windows.Forms.ComboBox
        Me.cboPayment = New System.Windows.Forms.ComboBox
        Me.cboRepsale = New System.Windows.Forms.ComboBox
        Me.cboContact = New System.Windows.Forms.ComboBox
        Me.cboProdLine = New System.Windows.Forms.ComboBox
        Me.cboRespeng = New System.Windows.Forms.ComboBox
        Me.lblPrint_Rem = New System.Windows.Forms.Label
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblProdLine = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblRespeng = New System.Windows.Forms.Label
        Me.lblRepsale = New System.Windows.Forms.Label
        Me.lblPO = New System.Windows.Forms.Label
        Me.txtPO = New System.Windows.Forms.TextBox
        Me.lblProblem = New System.Windows.Forms.Label
        Me.txtProblem = New System.Windows.Forms.TextBox
        Me.lblTERMIN = New System.Windows.Forms.Label
        Me.txtTermin_d = New System.Windows.Forms.TextBox
        Me.lblDATEIN = New System.Windows.Forms.Label
        Me.txtDatein_d = New System.Windows.Forms.TextBox
        Me.lblPRIORITY = New System.Windows.Forms.Label
        Me.lblDeliTime = New System.Windows.Forms.Label
        Me.txtDeliTime = New System.Windows.Forms.TextBox
        Me.lblShipping = New System.Windows.Forms.Label
        Me.lblPrices = New System.Windows.Forms.Label
        Me.lblPayment = New System.Windows.Forms.Label
        Me.lblValidity = New System.Windows.Forms.Label
        Me.lblothers = New System.Windows.Forms.Label
        Me.txtothers = New System.Windows.Forms.TextBox
        Me.lblDiscount = New System.Windows.Forms.Label
        Me.txtDiscount = New System.Windows.Forms.TextBox
        Me.lblTax = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.pagOrderDet = New System.Windows.Forms.TabPage
        Me.btnBackToStock = New System.Windows.Forms.Button
        Me.btnShipAllQty = New System.Windows.Forms.Button
        Me.btnNonbook = New System.Windows.Forms.Button
        Me.txtSumme = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnChangeAllQuantity = New System.Windows.Forms.Button
        Me.btnPurchaseParts = New System.Windows.Forms.Button
        Me.btnDeli = New System.Windows.Forms.Button
        Me.btnOrdNeu = New System.Windows.Forms.Button
        Me.btnOrdBearbeiten = New System.Windows.Forms.Button
        Me.btnOrdLoeschen = New System.Windows.Forms.Button
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.pagLoanderDet = New System.Windows.Forms.TabPage
        Me.btnFromCust = New System.Windows.Forms.Button
        Me.btnPurchasePartsXL = New System.Windows.Forms.Button
        Me.btnDeliXL = New System.Windows.Forms.Button
        Me.btnXLNeu = New System.Windows.Forms.Button
        Me.btnXLBearbeiten = New System.Windows.Forms.Button
        Me.btnXLLoeschen = New System.Windows.Forms.Button
        Me.grdLoaner = New BriteVan.clsDatagrid(Me.components)
        Me.pagWODet = New System.Windows.Forms.TabPage
        Me.btnWOrdNeuMach = New System.Windows.Forms.Button
        Me.btnPrintRepairshipper = New System.Windows.Forms.Button
        Me.btnWOrdNeu = New System.Windows.Forms.Button
        Me.btnWOrdBearbeiten = New System.Windows.Forms.Button
        Me.btnWOrdLoeschen = New System.Windows.Forms.Button
        Me.grdWorkord = New BriteVan.clsDatagrid(Me.components)
        Me.pagDiem = New System.Windows.Forms.TabPage
        Me.btnSelectToCopy = New System.Windows.Forms.Button
        Me.btnDiemNeu = New System.Windows.Forms.Button
        Me.btnDiemBearbeiten = New System.Windows.Forms.Button
        Me.btnDiemLoeschen = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.grdDiem = New BriteVan.clsDatagrid(Me.components)
        Me.btnTranferToOrder = New System.Windows.Forms.Button
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.lblExRate = New System.Windows.Forms.Label
        Me.txtExRate = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnMachine = New System.Windows.Forms.Button
        Me.txtMach = New System.Windows.Forms.TextBox
        Me.cboActivity = New BriteVan.clsComboBox
        Me.cboOrder_type = New BriteVan.clsComboBox
        Me.btnDupl = New System.Windows.Forms.Button
        Me.btnCreditNote = New System.Windows.Forms.Button
        Me.btnAck = New System.Windows.Forms.Button
        Me.btnInvoice = New System.Windows.Forms.Button
        Me.cboCurrency = New BriteVan.clsComboBox
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAbschlag = New System.Windows.Forms.TextBox
        Me.btnCustomer = New System.Windows.Forms.Button
        Me.btnCust = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtLeitwegID = New System.Windows.Forms.TextBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagOrderDet.SuspendLayout()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagLoanderDet.SuspendLayout()
        CType(Me.grdLoaner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagWODet.SuspendLayout()
        CType(Me.grdWorkord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagDiem.SuspendLayout()
        CType(Me.grdDiem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblQUOTE_n
        '
        Me.lblQUOTE_n.Location = New System.Drawing.Point(8, 8)
        Me.lblQUOTE_n.Name = "lblQUOTE_n"
        Me.lblQUOTE_n.Size = New System.Drawing.Size(64, 23)
        Me.lblQUOTE_n.TabIndex = 4
        Me.lblQUOTE_n.Text = "Order_n"
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Location = New System.Drawing.Point(152, 8)
        Me.txtOrder_n.MaxLength = 15
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(112, 20)
        Me.txtOrder_n.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.pagOrderDet)
        Me.TabControl1.Controls.Add(Me.pagLoanderDet)
        Me.TabControl1.Controls.Add(Me.pagWODet)
        Me.TabControl1.Controls.Add(Me.pagDiem)
        Me.TabControl1.Location = New System.Drawing.Point(8, 88)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 536)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtLeitwegID)
        Me.TabPage1.Controls.Add(Me.cboWarranty)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.btnServiceOrder)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtReportRemark)
        Me.TabPage1.Controls.Add(Me.cboSystem)
        Me.TabPage1.Controls.Add(Me.lblSYSTEM)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtVAT_Num)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtOpenIssue)
        Me.TabPage1.Controls.Add(Me.btnSalesDok)
        Me.TabPage1.Controls.Add(Me.txtSalesDok)
        Me.TabPage1.Controls.Add(Me.btnPrintLabel)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtQuote_n)
        Me.TabPage1.Controls.Add(Me.lblSONumber)
        Me.TabPage1.Controls.Add(Me.txtSONumber)
        Me.TabPage1.Controls.Add(Me.lblDT)
        Me.TabPage1.Controls.Add(Me.txtDT)
        Me.TabPage1.Controls.Add(Me.cboPrices)
        Me.TabPage1.Controls.Add(Me.cboShipping)
        Me.TabPage1.Controls.Add(Me.cboStatus)
        Me.TabPage1.Controls.Add(Me.cboPriority)
        Me.TabPage1.Controls.Add(Me.cboValidity)
        Me.TabPage1.Controls.Add(Me.cboPayment)
        Me.TabPage1.Controls.Add(Me.cboRepsale)
        Me.TabPage1.Controls.Add(Me.cboContact)
        Me.TabPage1.Controls.Add(Me.cboProdLine)
        Me.TabPage1.Controls.Add(Me.cboRespeng)
        Me.TabPage1.Controls.Add(Me.lblPrint_Rem)
        Me.TabPage1.Controls.Add(Me.txtPrint_Rem)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.lblProdLine)
        Me.TabPage1.Controls.Add(Me.lblContact)
        Me.TabPage1.Controls.Add(Me.lblRespeng)
        Me.TabPage1.Controls.Add(Me.lblRepsale)
        Me.TabPage1.Controls.Add(Me.lblPO)
        Me.TabPage1.Controls.Add(Me.txtPO)
        Me.TabPage1.Controls.Add(Me.lblProblem)
        Me.TabPage1.Controls.Add(Me.txtProblem)
        Me.TabPage1.Controls.Add(Me.lblTERMIN)
        Me.TabPage1.Controls.Add(Me.txtTermin_d)
        Me.TabPage1.Controls.Add(Me.lblDATEIN)
        Me.TabPage1.Controls.Add(Me.txtDatein_d)
        Me.TabPage1.Controls.Add(Me.lblPRIORITY)
        Me.TabPage1.Controls.Add(Me.lblDeliTime)
        Me.TabPage1.Controls.Add(Me.txtDeliTime)
        Me.TabPage1.Controls.Add(Me.lblShipping)
        Me.TabPage1.Controls.Add(Me.lblPrices)
        Me.TabPage1.Controls.Add(Me.lblPayment)
        Me.TabPage1.Controls.Add(Me.lblValidity)
        Me.TabPage1.Controls.Add(Me.lblothers)
        Me.TabPage1.Controls.Add(Me.txtothers)
        Me.TabPage1.Controls.Add(Me.lblDiscount)
        Me.TabPage1.Controls.Add(Me.txtDiscount)
        Me.TabPage1.Controls.Add(Me.lblTax)
        Me.TabPage1.Controls.Add(Me.txtTax)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(960, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Order"
        '
        'cboWarranty
        '
        Me.cboWarranty.DropDownWidth = 150
        Me.cboWarranty.Location = New System.Drawing.Point(344, 321)
        Me.cboWarranty.MaxDropDownItems = 20
        Me.cboWarranty.Name = "cboWarranty"
        Me.cboWarranty.Size = New System.Drawing.Size(144, 21)
        Me.cboWarranty.TabIndex = 259
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(272, 321)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 260
        Me.Label10.Text = "Warranty"
        '
        'btnServiceOrder
        '
        Me.btnServiceOrder.Location = New System.Drawing.Point(612, 8)
        Me.btnServiceOrder.Name = "btnServiceOrder"
        Me.btnServiceOrder.Size = New System.Drawing.Size(168, 23)
        Me.btnServiceOrder.TabIndex = 254
        Me.btnServiceOrder.Text = "Export Service Report"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnEditStatus)
        Me.GroupBox1.Controls.Add(Me.btnChangeStatus)
        Me.GroupBox1.Controls.Add(Me.grdUpDown)
        Me.GroupBox1.Location = New System.Drawing.Point(600, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 117)
        Me.GroupBox1.TabIndex = 253
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Machine Status"
        '
        'btnEditStatus
        '
        Me.btnEditStatus.Location = New System.Drawing.Point(290, 46)
        Me.btnEditStatus.Name = "btnEditStatus"
        Me.btnEditStatus.Size = New System.Drawing.Size(43, 23)
        Me.btnEditStatus.TabIndex = 142
        Me.btnEditStatus.Text = "Edit"
        '
        'btnChangeStatus
        '
        Me.btnChangeStatus.Location = New System.Drawing.Point(290, 19)
        Me.btnChangeStatus.Name = "btnChangeStatus"
        Me.btnChangeStatus.Size = New System.Drawing.Size(43, 23)
        Me.btnChangeStatus.TabIndex = 140
        Me.btnChangeStatus.Text = "Add"
        '
        'grdUpDown
        '
        Me.grdUpDown.CaptionVisible = False
        Me.grdUpDown.DataMember = ""
        Me.grdUpDown.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdUpDown.Location = New System.Drawing.Point(12, 19)
        Me.grdUpDown.Name = "grdUpDown"
        Me.grdUpDown.ReadOnly = True
        Me.grdUpDown.Size = New System.Drawing.Size(272, 83)
        Me.grdUpDown.TabIndex = 141
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(504, 344)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 252
        Me.Label6.Text = "Report Remark"
        '
        'txtReportRemark
        '
        Me.txtReportRemark.Location = New System.Drawing.Point(600, 336)
        Me.txtReportRemark.Multiline = True
        Me.txtReportRemark.Name = "txtReportRemark"
        Me.txtReportRemark.Size = New System.Drawing.Size(344, 168)
        Me.txtReportRemark.TabIndex = 251
        '
        'cboSystem
        '
        Me.cboSystem.DropDownWidth = 150
        Me.cboSystem.Location = New System.Drawing.Point(112, 136)
        Me.cboSystem.MaxDropDownItems = 20
        Me.cboSystem.Name = "cboSystem"
        Me.cboSystem.Size = New System.Drawing.Size(144, 21)
        Me.cboSystem.TabIndex = 249
        '
        'lblSYSTEM
        '
        Me.lblSYSTEM.Location = New System.Drawing.Point(8, 136)
        Me.lblSYSTEM.Name = "lblSYSTEM"
        Me.lblSYSTEM.Size = New System.Drawing.Size(100, 23)
        Me.lblSYSTEM.TabIndex = 250
        Me.lblSYSTEM.Text = "SYSTEM"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(272, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 248
        Me.Label3.Text = "VAT No"
        '
        'txtVAT_Num
        '
        Me.txtVAT_Num.Location = New System.Drawing.Point(344, 32)
        Me.txtVAT_Num.Name = "txtVAT_Num"
        Me.txtVAT_Num.Size = New System.Drawing.Size(144, 20)
        Me.txtVAT_Num.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(504, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 39)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "Open Issue" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Machine)"
        '
        'txtOpenIssue
        '
        Me.txtOpenIssue.Location = New System.Drawing.Point(600, 160)
        Me.txtOpenIssue.Multiline = True
        Me.txtOpenIssue.Name = "txtOpenIssue"
        Me.txtOpenIssue.Size = New System.Drawing.Size(344, 168)
        Me.txtOpenIssue.TabIndex = 17
        '
        'btnSalesDok
        '
        Me.btnSalesDok.Location = New System.Drawing.Point(8, 466)
        Me.btnSalesDok.Name = "btnSalesDok"
        Me.btnSalesDok.Size = New System.Drawing.Size(88, 24)
        Me.btnSalesDok.TabIndex = 36
        Me.btnSalesDok.Text = "Hyperlink"
        '
        'txtSalesDok
        '
        Me.txtSalesDok.Location = New System.Drawing.Point(112, 466)
        Me.txtSalesDok.MaxLength = 250
        Me.txtSalesDok.Name = "txtSalesDok"
        Me.txtSalesDok.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSalesDok.Size = New System.Drawing.Size(376, 20)
        Me.txtSalesDok.TabIndex = 37
        '
        'btnPrintLabel
        '
        Me.btnPrintLabel.Location = New System.Drawing.Point(784, 8)
        Me.btnPrintLabel.Name = "btnPrintLabel"
        Me.btnPrintLabel.Size = New System.Drawing.Size(168, 23)
        Me.btnPrintLabel.TabIndex = 243
        Me.btnPrintLabel.Text = "Print Work-Repairorder Label"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(272, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 241
        Me.Label1.Text = "Quote_n"
        '
        'txtQuote_n
        '
        Me.txtQuote_n.Location = New System.Drawing.Point(344, 8)
        Me.txtQuote_n.MaxLength = 15
        Me.txtQuote_n.Name = "txtQuote_n"
        Me.txtQuote_n.Size = New System.Drawing.Size(144, 20)
        Me.txtQuote_n.TabIndex = 13
        '
        'lblSONumber
        '
        Me.lblSONumber.Location = New System.Drawing.Point(8, 56)
        Me.lblSONumber.Name = "lblSONumber"
        Me.lblSONumber.Size = New System.Drawing.Size(100, 23)
        Me.lblSONumber.TabIndex = 237
        Me.lblSONumber.Text = "PONumber"
        '
        'txtSONumber
        '
        Me.txtSONumber.Location = New System.Drawing.Point(112, 56)
        Me.txtSONumber.Name = "txtSONumber"
        Me.txtSONumber.Size = New System.Drawing.Size(144, 20)
        Me.txtSONumber.TabIndex = 15
        '
        'lblDT
        '
        Me.lblDT.Location = New System.Drawing.Point(272, 200)
        Me.lblDT.Name = "lblDT"
        Me.lblDT.Size = New System.Drawing.Size(56, 23)
        Me.lblDT.TabIndex = 231
        Me.lblDT.Text = "DT"
        '
        'txtDT
        '
        Me.txtDT.Location = New System.Drawing.Point(344, 200)
        Me.txtDT.Name = "txtDT"
        Me.txtDT.Size = New System.Drawing.Size(40, 20)
        Me.txtDT.TabIndex = 27
        '
        'cboPrices
        '
        Me.cboPrices.DropDownWidth = 150
        Me.cboPrices.Location = New System.Drawing.Point(112, 345)
        Me.cboPrices.MaxDropDownItems = 20
        Me.cboPrices.Name = "cboPrices"
        Me.cboPrices.Size = New System.Drawing.Size(144, 21)
        Me.cboPrices.TabIndex = 33
        '
        'cboShipping
        '
        Me.cboShipping.DropDownWidth = 150
        Me.cboShipping.Location = New System.Drawing.Point(112, 321)
        Me.cboShipping.MaxDropDownItems = 20
        Me.cboShipping.Name = "cboShipping"
        Me.cboShipping.Size = New System.Drawing.Size(144, 21)
        Me.cboShipping.TabIndex = 31
        '
        'cboStatus
        '
        Me.cboStatus.DropDownWidth = 150
        Me.cboStatus.Location = New System.Drawing.Point(112, 200)
        Me.cboStatus.MaxDropDownItems = 20
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(144, 21)
        Me.cboStatus.TabIndex = 26
        '
        'cboPriority
        '
        Me.cboPriority.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPriority.DropDownWidth = 280
        Me.cboPriority.Location = New System.Drawing.Point(112, 176)
        Me.cboPriority.MaxDropDownItems = 20
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Size = New System.Drawing.Size(144, 21)
        Me.cboPriority.TabIndex = 24
        '
        'cboValidity
        '
        Me.cboValidity.DropDownWidth = 150
        Me.cboValidity.Location = New System.Drawing.Point(344, 346)
        Me.cboValidity.MaxDropDownItems = 20
        Me.cboValidity.Name = "cboValidity"
        Me.cboValidity.Size = New System.Drawing.Size(144, 21)
        Me.cboValidity.TabIndex = 32
        '
        'cboPayment
        '
        Me.cboPayment.DropDownWidth = 150
        Me.cboPayment.Location = New System.Drawing.Point(344, 296)
        Me.cboPayment.MaxDropDownItems = 20
        Me.cboPayment.Name = "cboPayment"
        Me.cboPayment.Size = New System.Drawing.Size(144, 21)
        Me.cboPayment.TabIndex = 30
        '
        'cboRepsale
        '
        Me.cboRepsale.DropDownWidth = 150
        Me.cboRepsale.Location = New System.Drawing.Point(344, 176)
        Me.cboRepsale.MaxDropDownItems = 20
        Me.cboRepsale.Name = "cboRepsale"
        Me.cboRepsale.Size = New System.Drawing.Size(144, 21)
        Me.cboRepsale.TabIndex = 25
        '
        'cboContact
        '
        Me.cboContact.DropDownWidth = 150
        Me.cboContact.Location = New System.Drawing.Point(344, 128)
        Me.cboContact.MaxDropDownItems = 20
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(144, 21)
        Me.cboContact.TabIndex = 22
        '
        'cboProdLine
        '
        Me.cboProdLine.DropDownWidth = 150
        Me.cboProdLine.Location = New System.Drawing.Point(344, 104)
        Me.cboProdLine.MaxDropDownItems = 20
        Me.cboProdLine.Name = "cboProdLine"
        Me.cboProdLine.Size = New System.Drawing.Size(144, 21)
        Me.cboProdLine.TabIndex = 21
        '
        'cboRespeng
        '
        Me.cboRespeng.DropDownWidth = 150
        Me.cboRespeng.Location = New System.Drawing.Point(344, 152)
        Me.cboRespeng.MaxDropDownItems = 20
        Me.cboRespeng.Name = "cboRespeng"
        Me.cboRespeng.Size = New System.Drawing.Size(144, 21)
        Me.cboRespeng.TabIndex = 23
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 394)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.Size = New System.Drawing.Size(100, 23)
        Me.lblPrint_Rem.TabIndex = 128
        Me.lblPrint_Rem.Text = "Print_Rem"
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(112, 394)
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(376, 64)
        Me.txtPrint_Rem.TabIndex = 35
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 200)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblStatus.TabIndex = 88
        Me.lblStatus.Text = "Status"
        '
        'lblProdLine
        '
        Me.lblProdLine.Location = New System.Drawing.Point(272, 104)
        Me.lblProdLine.Name = "lblProdLine"
        Me.lblProdLine.Size = New System.Drawing.Size(56, 23)
        Me.lblProdLine.TabIndex = 92
        Me.lblProdLine.Text = "ProdLine"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(272, 128)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(56, 23)
        Me.lblContact.TabIndex = 50
        Me.lblContact.Text = "Contact"
        '
        'lblRespeng
        '
        Me.lblRespeng.Location = New System.Drawing.Point(272, 152)
        Me.lblRespeng.Name = "lblRespeng"
        Me.lblRespeng.Size = New System.Drawing.Size(56, 23)
        Me.lblRespeng.TabIndex = 52
        Me.lblRespeng.Text = "Respeng"
        '
        'lblRepsale
        '
        Me.lblRepsale.Location = New System.Drawing.Point(272, 176)
        Me.lblRepsale.Name = "lblRepsale"
        Me.lblRepsale.Size = New System.Drawing.Size(56, 23)
        Me.lblRepsale.TabIndex = 54
        Me.lblRepsale.Text = "Repsale"
        '
        'lblPO
        '
        Me.lblPO.Location = New System.Drawing.Point(8, 8)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.Size = New System.Drawing.Size(100, 23)
        Me.lblPO.TabIndex = 56
        Me.lblPO.Text = "Ref."
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(112, 8)
        Me.txtPO.MaxLength = 60
        Me.txtPO.Multiline = True
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(144, 40)
        Me.txtPO.TabIndex = 12
        '
        'lblProblem
        '
        Me.lblProblem.Location = New System.Drawing.Point(8, 224)
        Me.lblProblem.Name = "lblProblem"
        Me.lblProblem.Size = New System.Drawing.Size(100, 23)
        Me.lblProblem.TabIndex = 58
        Me.lblProblem.Text = "Internal Note"
        '
        'txtProblem
        '
        Me.txtProblem.Location = New System.Drawing.Point(112, 224)
        Me.txtProblem.Multiline = True
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProblem.Size = New System.Drawing.Size(376, 64)
        Me.txtProblem.TabIndex = 28
        '
        'lblTERMIN
        '
        Me.lblTERMIN.Location = New System.Drawing.Point(8, 80)
        Me.lblTERMIN.Name = "lblTERMIN"
        Me.lblTERMIN.Size = New System.Drawing.Size(100, 23)
        Me.lblTERMIN.TabIndex = 60
        Me.lblTERMIN.Text = "TERMIN"
        '
        'txtTermin_d
        '
        Me.txtTermin_d.Location = New System.Drawing.Point(112, 80)
        Me.txtTermin_d.Name = "txtTermin_d"
        Me.txtTermin_d.Size = New System.Drawing.Size(144, 20)
        Me.txtTermin_d.TabIndex = 18
        '
        'lblDATEIN
        '
        Me.lblDATEIN.Location = New System.Drawing.Point(8, 104)
        Me.lblDATEIN.Name = "lblDATEIN"
        Me.lblDATEIN.Size = New System.Drawing.Size(100, 23)
        Me.lblDATEIN.TabIndex = 62
        Me.lblDATEIN.Text = "DATEIN"
        '
        'txtDatein_d
        '
        Me.txtDatein_d.Location = New System.Drawing.Point(112, 104)
        Me.txtDatein_d.Name = "txtDatein_d"
        Me.txtDatein_d.Size = New System.Drawing.Size(144, 20)
        Me.txtDatein_d.TabIndex = 20
        '
        'lblPRIORITY
        '
        Me.lblPRIORITY.Location = New System.Drawing.Point(8, 176)
        Me.lblPRIORITY.Name = "lblPRIORITY"
        Me.lblPRIORITY.Size = New System.Drawing.Size(100, 23)
        Me.lblPRIORITY.TabIndex = 64
        Me.lblPRIORITY.Text = "PRIORITY"
        '
        'lblDeliTime
        '
        Me.lblDeliTime.Location = New System.Drawing.Point(8, 296)
        Me.lblDeliTime.Name = "lblDeliTime"
        Me.lblDeliTime.Size = New System.Drawing.Size(100, 23)
        Me.lblDeliTime.TabIndex = 70
        Me.lblDeliTime.Text = "DeliTime"
        '
        'txtDeliTime
        '
        Me.txtDeliTime.Location = New System.Drawing.Point(112, 296)
        Me.txtDeliTime.MaxLength = 50
        Me.txtDeliTime.Name = "txtDeliTime"
        Me.txtDeliTime.Size = New System.Drawing.Size(144, 20)
        Me.txtDeliTime.TabIndex = 29
        '
        'lblShipping
        '
        Me.lblShipping.Location = New System.Drawing.Point(8, 321)
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.Size = New System.Drawing.Size(100, 23)
        Me.lblShipping.TabIndex = 72
        Me.lblShipping.Text = "Freighter"
        '
        'lblPrices
        '
        Me.lblPrices.Location = New System.Drawing.Point(8, 345)
        Me.lblPrices.Name = "lblPrices"
        Me.lblPrices.Size = New System.Drawing.Size(100, 23)
        Me.lblPrices.TabIndex = 74
        Me.lblPrices.Text = "ShipCosts"
        '
        'lblPayment
        '
        Me.lblPayment.Location = New System.Drawing.Point(272, 296)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.Size = New System.Drawing.Size(56, 23)
        Me.lblPayment.TabIndex = 76
        Me.lblPayment.Text = "Payment"
        '
        'lblValidity
        '
        Me.lblValidity.Location = New System.Drawing.Point(272, 346)
        Me.lblValidity.Name = "lblValidity"
        Me.lblValidity.Size = New System.Drawing.Size(56, 23)
        Me.lblValidity.TabIndex = 78
        Me.lblValidity.Text = "Validity"
        '
        'lblothers
        '
        Me.lblothers.AutoSize = True
        Me.lblothers.Location = New System.Drawing.Point(272, 370)
        Me.lblothers.Name = "lblothers"
        Me.lblothers.Size = New System.Drawing.Size(36, 13)
        Me.lblothers.TabIndex = 80
        Me.lblothers.Text = "others"
        '
        'txtothers
        '
        Me.txtothers.Location = New System.Drawing.Point(344, 370)
        Me.txtothers.MaxLength = 50
        Me.txtothers.Name = "txtothers"
        Me.txtothers.Size = New System.Drawing.Size(144, 20)
        Me.txtothers.TabIndex = 34
        '
        'lblDiscount
        '
        Me.lblDiscount.Location = New System.Drawing.Point(272, 80)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(72, 23)
        Me.lblDiscount.TabIndex = 82
        Me.lblDiscount.Text = "Disc. Factor"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(344, 80)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(144, 20)
        Me.txtDiscount.TabIndex = 19
        '
        'lblTax
        '
        Me.lblTax.Location = New System.Drawing.Point(272, 56)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(56, 23)
        Me.lblTax.TabIndex = 86
        Me.lblTax.Text = "Tax"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(344, 56)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(144, 20)
        Me.txtTax.TabIndex = 16
        '
        'pagOrderDet
        '
        Me.pagOrderDet.Controls.Add(Me.btnBackToStock)
        Me.pagOrderDet.Controls.Add(Me.btnShipAllQty)
        Me.pagOrderDet.Controls.Add(Me.btnNonbook)
        Me.pagOrderDet.Controls.Add(Me.txtSumme)
        Me.pagOrderDet.Controls.Add(Me.Label4)
        Me.pagOrderDet.Controls.Add(Me.btnChangeAllQuantity)
        Me.pagOrderDet.Controls.Add(Me.btnPurchaseParts)
        Me.pagOrderDet.Controls.Add(Me.btnDeli)
        Me.pagOrderDet.Controls.Add(Me.btnOrdNeu)
        Me.pagOrderDet.Controls.Add(Me.btnOrdBearbeiten)
        Me.pagOrderDet.Controls.Add(Me.btnOrdLoeschen)
        Me.pagOrderDet.Controls.Add(Me.grdListe)
        Me.pagOrderDet.Location = New System.Drawing.Point(4, 22)
        Me.pagOrderDet.Name = "pagOrderDet"
        Me.pagOrderDet.Size = New System.Drawing.Size(960, 510)
        Me.pagOrderDet.TabIndex = 1
        Me.pagOrderDet.Text = "Order Details"
        '
        'btnBackToStock
        '
        Me.btnBackToStock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBackToStock.Location = New System.Drawing.Point(824, 176)
        Me.btnBackToStock.Name = "btnBackToStock"
        Me.btnBackToStock.Size = New System.Drawing.Size(128, 23)
        Me.btnBackToStock.TabIndex = 235
        Me.btnBackToStock.Text = "Credit: Back to Stock"
        '
        'btnShipAllQty
        '
        Me.btnShipAllQty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnShipAllQty.Location = New System.Drawing.Point(824, 144)
        Me.btnShipAllQty.Name = "btnShipAllQty"
        Me.btnShipAllQty.Size = New System.Drawing.Size(128, 23)
        Me.btnShipAllQty.TabIndex = 234
        Me.btnShipAllQty.Text = "Ship all Qty"
        '
        'btnNonbook
        '
        Me.btnNonbook.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNonbook.Location = New System.Drawing.Point(824, 112)
        Me.btnNonbook.Name = "btnNonbook"
        Me.btnNonbook.Size = New System.Drawing.Size(128, 23)
        Me.btnNonbook.TabIndex = 233
        Me.btnNonbook.Text = "Set All Nonbook"
        '
        'txtSumme
        '
        Me.txtSumme.Enabled = False
        Me.txtSumme.Location = New System.Drawing.Point(64, 480)
        Me.txtSumme.MaxLength = 10
        Me.txtSumme.Name = "txtSumme"
        Me.txtSumme.Size = New System.Drawing.Size(104, 20)
        Me.txtSumme.TabIndex = 231
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 480)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 232
        Me.Label4.Text = "Sum"
        '
        'btnChangeAllQuantity
        '
        Me.btnChangeAllQuantity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnChangeAllQuantity.Location = New System.Drawing.Point(824, 80)
        Me.btnChangeAllQuantity.Name = "btnChangeAllQuantity"
        Me.btnChangeAllQuantity.Size = New System.Drawing.Size(128, 23)
        Me.btnChangeAllQuantity.TabIndex = 47
        Me.btnChangeAllQuantity.Text = "Change all quantity"
        '
        'btnPurchaseParts
        '
        Me.btnPurchaseParts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPurchaseParts.Location = New System.Drawing.Point(824, 48)
        Me.btnPurchaseParts.Name = "btnPurchaseParts"
        Me.btnPurchaseParts.Size = New System.Drawing.Size(128, 23)
        Me.btnPurchaseParts.TabIndex = 43
        Me.btnPurchaseParts.Text = "Purchase marked Parts"
        '
        'btnDeli
        '
        Me.btnDeli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeli.Location = New System.Drawing.Point(824, 16)
        Me.btnDeli.Name = "btnDeli"
        Me.btnDeli.Size = New System.Drawing.Size(128, 23)
        Me.btnDeli.TabIndex = 42
        Me.btnDeli.Text = "Delivery Note"
        '
        'btnOrdNeu
        '
        Me.btnOrdNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOrdNeu.Location = New System.Drawing.Point(824, 416)
        Me.btnOrdNeu.Name = "btnOrdNeu"
        Me.btnOrdNeu.Size = New System.Drawing.Size(128, 23)
        Me.btnOrdNeu.TabIndex = 44
        Me.btnOrdNeu.Text = "New"
        '
        'btnOrdBearbeiten
        '
        Me.btnOrdBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOrdBearbeiten.Location = New System.Drawing.Point(824, 448)
        Me.btnOrdBearbeiten.Name = "btnOrdBearbeiten"
        Me.btnOrdBearbeiten.Size = New System.Drawing.Size(128, 23)
        Me.btnOrdBearbeiten.TabIndex = 45
        Me.btnOrdBearbeiten.Text = "Edit"
        '
        'btnOrdLoeschen
        '
        Me.btnOrdLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOrdLoeschen.Location = New System.Drawing.Point(824, 480)
        Me.btnOrdLoeschen.Name = "btnOrdLoeschen"
        Me.btnOrdLoeschen.Size = New System.Drawing.Size(128, 23)
        Me.btnOrdLoeschen.TabIndex = 46
        Me.btnOrdLoeschen.Text = "Delete"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(4, 8)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(812, 472)
        Me.grdListe.TabIndex = 16
        '
        'pagLoanderDet
        '
        Me.pagLoanderDet.Controls.Add(Me.btnFromCust)
        Me.pagLoanderDet.Controls.Add(Me.btnPurchasePartsXL)
        Me.pagLoanderDet.Controls.Add(Me.btnDeliXL)
        Me.pagLoanderDet.Controls.Add(Me.btnXLNeu)
        Me.pagLoanderDet.Controls.Add(Me.btnXLBearbeiten)
        Me.pagLoanderDet.Controls.Add(Me.btnXLLoeschen)
        Me.pagLoanderDet.Controls.Add(Me.grdLoaner)
        Me.pagLoanderDet.Location = New System.Drawing.Point(4, 22)
        Me.pagLoanderDet.Name = "pagLoanderDet"
        Me.pagLoanderDet.Size = New System.Drawing.Size(960, 510)
        Me.pagLoanderDet.TabIndex = 2
        Me.pagLoanderDet.Text = "Loaner Details"
        '
        'btnFromCust
        '
        Me.btnFromCust.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFromCust.Location = New System.Drawing.Point(824, 80)
        Me.btnFromCust.Name = "btnFromCust"
        Me.btnFromCust.Size = New System.Drawing.Size(128, 23)
        Me.btnFromCust.TabIndex = 50
        Me.btnFromCust.Text = "From Cust"
        '
        'btnPurchasePartsXL
        '
        Me.btnPurchasePartsXL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPurchasePartsXL.Location = New System.Drawing.Point(824, 48)
        Me.btnPurchasePartsXL.Name = "btnPurchasePartsXL"
        Me.btnPurchasePartsXL.Size = New System.Drawing.Size(128, 23)
        Me.btnPurchasePartsXL.TabIndex = 49
        Me.btnPurchasePartsXL.Text = "Purchase marked Parts"
        '
        'btnDeliXL
        '
        Me.btnDeliXL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeliXL.Location = New System.Drawing.Point(824, 16)
        Me.btnDeliXL.Name = "btnDeliXL"
        Me.btnDeliXL.Size = New System.Drawing.Size(128, 23)
        Me.btnDeliXL.TabIndex = 48
        Me.btnDeliXL.Text = "Delivery Note XL"
        '
        'btnXLNeu
        '
        Me.btnXLNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnXLNeu.Location = New System.Drawing.Point(824, 415)
        Me.btnXLNeu.Name = "btnXLNeu"
        Me.btnXLNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnXLNeu.TabIndex = 51
        Me.btnXLNeu.Text = "New"
        '
        'btnXLBearbeiten
        '
        Me.btnXLBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnXLBearbeiten.Location = New System.Drawing.Point(824, 447)
        Me.btnXLBearbeiten.Name = "btnXLBearbeiten"
        Me.btnXLBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnXLBearbeiten.TabIndex = 52
        Me.btnXLBearbeiten.Text = "Edit"
        '
        'btnXLLoeschen
        '
        Me.btnXLLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnXLLoeschen.Location = New System.Drawing.Point(824, 479)
        Me.btnXLLoeschen.Name = "btnXLLoeschen"
        Me.btnXLLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnXLLoeschen.TabIndex = 53
        Me.btnXLLoeschen.Text = "Delete"
        '
        'grdLoaner
        '
        Me.grdLoaner.CaptionVisible = False
        Me.grdLoaner.DataMember = ""
        Me.grdLoaner.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdLoaner.Location = New System.Drawing.Point(10, 7)
        Me.grdLoaner.Name = "grdLoaner"
        Me.grdLoaner.ReadOnly = True
        Me.grdLoaner.Size = New System.Drawing.Size(806, 496)
        Me.grdLoaner.TabIndex = 23
        '
        'pagWODet
        '
        Me.pagWODet.Controls.Add(Me.btnWOrdNeuMach)
        Me.pagWODet.Controls.Add(Me.btnPrintRepairshipper)
        Me.pagWODet.Controls.Add(Me.btnWOrdNeu)
        Me.pagWODet.Controls.Add(Me.btnWOrdBearbeiten)
        Me.pagWODet.Controls.Add(Me.btnWOrdLoeschen)
        Me.pagWODet.Controls.Add(Me.grdWorkord)
        Me.pagWODet.Location = New System.Drawing.Point(4, 22)
        Me.pagWODet.Name = "pagWODet"
        Me.pagWODet.Size = New System.Drawing.Size(960, 510)
        Me.pagWODet.TabIndex = 3
        Me.pagWODet.Text = "Workorder Details"
        '
        'btnWOrdNeuMach
        '
        Me.btnWOrdNeuMach.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWOrdNeuMach.Location = New System.Drawing.Point(830, 418)
        Me.btnWOrdNeuMach.Name = "btnWOrdNeuMach"
        Me.btnWOrdNeuMach.Size = New System.Drawing.Size(120, 23)
        Me.btnWOrdNeuMach.TabIndex = 59
        Me.btnWOrdNeuMach.Text = "New (Machine)"
        '
        'btnPrintRepairshipper
        '
        Me.btnPrintRepairshipper.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrintRepairshipper.Location = New System.Drawing.Point(832, 16)
        Me.btnPrintRepairshipper.Name = "btnPrintRepairshipper"
        Me.btnPrintRepairshipper.Size = New System.Drawing.Size(120, 23)
        Me.btnPrintRepairshipper.TabIndex = 58
        Me.btnPrintRepairshipper.Text = "Print Repairshipper"
        '
        'btnWOrdNeu
        '
        Me.btnWOrdNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWOrdNeu.Location = New System.Drawing.Point(830, 389)
        Me.btnWOrdNeu.Name = "btnWOrdNeu"
        Me.btnWOrdNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnWOrdNeu.TabIndex = 55
        Me.btnWOrdNeu.Text = "New"
        '
        'btnWOrdBearbeiten
        '
        Me.btnWOrdBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWOrdBearbeiten.Location = New System.Drawing.Point(830, 447)
        Me.btnWOrdBearbeiten.Name = "btnWOrdBearbeiten"
        Me.btnWOrdBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnWOrdBearbeiten.TabIndex = 56
        Me.btnWOrdBearbeiten.Text = "Edit"
        '
        'btnWOrdLoeschen
        '
        Me.btnWOrdLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWOrdLoeschen.Location = New System.Drawing.Point(830, 479)
        Me.btnWOrdLoeschen.Name = "btnWOrdLoeschen"
        Me.btnWOrdLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnWOrdLoeschen.TabIndex = 57
        Me.btnWOrdLoeschen.Text = "Delete"
        '
        'grdWorkord
        '
        Me.grdWorkord.CaptionVisible = False
        Me.grdWorkord.DataMember = ""
        Me.grdWorkord.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdWorkord.Location = New System.Drawing.Point(10, 7)
        Me.grdWorkord.Name = "grdWorkord"
        Me.grdWorkord.ReadOnly = True
        Me.grdWorkord.Size = New System.Drawing.Size(812, 496)
        Me.grdWorkord.TabIndex = 23
        '
        'pagDiem
        '
        Me.pagDiem.Controls.Add(Me.btnSelectToCopy)
        Me.pagDiem.Controls.Add(Me.btnDiemNeu)
        Me.pagDiem.Controls.Add(Me.btnDiemBearbeiten)
        Me.pagDiem.Controls.Add(Me.btnDiemLoeschen)
        Me.pagDiem.Controls.Add(Me.Label8)
        Me.pagDiem.Controls.Add(Me.grdDiem)
        Me.pagDiem.Controls.Add(Me.btnTranferToOrder)
        Me.pagDiem.Location = New System.Drawing.Point(4, 22)
        Me.pagDiem.Name = "pagDiem"
        Me.pagDiem.Size = New System.Drawing.Size(960, 510)
        Me.pagDiem.TabIndex = 4
        Me.pagDiem.Text = "PerDiem/Other Costs"
        '
        'btnSelectToCopy
        '
        Me.btnSelectToCopy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelectToCopy.Location = New System.Drawing.Point(8, 464)
        Me.btnSelectToCopy.Name = "btnSelectToCopy"
        Me.btnSelectToCopy.Size = New System.Drawing.Size(232, 23)
        Me.btnSelectToCopy.TabIndex = 134
        Me.btnSelectToCopy.Text = "Select to Copy to Order Details activate"
        '
        'btnDiemNeu
        '
        Me.btnDiemNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDiemNeu.Location = New System.Drawing.Point(744, 368)
        Me.btnDiemNeu.Name = "btnDiemNeu"
        Me.btnDiemNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnDiemNeu.TabIndex = 59
        Me.btnDiemNeu.Text = "New"
        '
        'btnDiemBearbeiten
        '
        Me.btnDiemBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDiemBearbeiten.Location = New System.Drawing.Point(744, 400)
        Me.btnDiemBearbeiten.Name = "btnDiemBearbeiten"
        Me.btnDiemBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnDiemBearbeiten.TabIndex = 60
        Me.btnDiemBearbeiten.Text = "Edit"
        '
        'btnDiemLoeschen
        '
        Me.btnDiemLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDiemLoeschen.Location = New System.Drawing.Point(744, 432)
        Me.btnDiemLoeschen.Name = "btnDiemLoeschen"
        Me.btnDiemLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnDiemLoeschen.TabIndex = 61
        Me.btnDiemLoeschen.Text = "Delete"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(216, 16)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "Per Diem/Other Costs (Flight)"
        '
        'grdDiem
        '
        Me.grdDiem.CaptionVisible = False
        Me.grdDiem.DataMember = ""
        Me.grdDiem.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDiem.Location = New System.Drawing.Point(8, 24)
        Me.grdDiem.Name = "grdDiem"
        Me.grdDiem.ReadOnly = True
        Me.grdDiem.Size = New System.Drawing.Size(728, 432)
        Me.grdDiem.TabIndex = 132
        '
        'btnTranferToOrder
        '
        Me.btnTranferToOrder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTranferToOrder.Location = New System.Drawing.Point(632, 464)
        Me.btnTranferToOrder.Name = "btnTranferToOrder"
        Me.btnTranferToOrder.Size = New System.Drawing.Size(232, 23)
        Me.btnTranferToOrder.TabIndex = 62
        Me.btnTranferToOrder.Text = "transfer to order details"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(8, 32)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(56, 23)
        Me.lblCurrency.TabIndex = 95
        Me.lblCurrency.Text = "Currency"
        '
        'lblExRate
        '
        Me.lblExRate.Location = New System.Drawing.Point(8, 56)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Size = New System.Drawing.Size(56, 23)
        Me.lblExRate.TabIndex = 97
        Me.lblExRate.Text = "ExRate"
        '
        'txtExRate
        '
        Me.txtExRate.Enabled = False
        Me.txtExRate.Location = New System.Drawing.Point(104, 56)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(160, 20)
        Me.txtExRate.TabIndex = 7
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 632)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 40
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(816, 632)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 39
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnMachine
        '
        Me.btnMachine.Location = New System.Drawing.Point(360, 8)
        Me.btnMachine.Name = "btnMachine"
        Me.btnMachine.Size = New System.Drawing.Size(88, 24)
        Me.btnMachine.TabIndex = 0
        Me.btnMachine.Text = "Machine"
        '
        'txtMach
        '
        Me.txtMach.Location = New System.Drawing.Point(456, 0)
        Me.txtMach.MaxLength = 250
        Me.txtMach.Multiline = True
        Me.txtMach.Name = "txtMach"
        Me.txtMach.ReadOnly = True
        Me.txtMach.Size = New System.Drawing.Size(216, 80)
        Me.txtMach.TabIndex = 5
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Location = New System.Drawing.Point(272, 8)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(48, 21)
        Me.cboActivity.TabIndex = 3
        '
        'cboOrder_type
        '
        Me.cboOrder_type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOrder_type.DropDownWidth = 150
        Me.cboOrder_type.Location = New System.Drawing.Point(104, 8)
        Me.cboOrder_type.MaxDropDownItems = 20
        Me.cboOrder_type.Name = "cboOrder_type"
        Me.cboOrder_type.Size = New System.Drawing.Size(48, 21)
        Me.cboOrder_type.TabIndex = 1
        '
        'btnDupl
        '
        Me.btnDupl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDupl.Location = New System.Drawing.Point(712, 632)
        Me.btnDupl.Name = "btnDupl"
        Me.btnDupl.Size = New System.Drawing.Size(80, 23)
        Me.btnDupl.TabIndex = 38
        Me.btnDupl.Text = "Duplicate"
        '
        'btnCreditNote
        '
        Me.btnCreditNote.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCreditNote.Location = New System.Drawing.Point(864, 56)
        Me.btnCreditNote.Name = "btnCreditNote"
        Me.btnCreditNote.Size = New System.Drawing.Size(112, 23)
        Me.btnCreditNote.TabIndex = 10
        Me.btnCreditNote.Text = "Credit Note"
        '
        'btnAck
        '
        Me.btnAck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAck.Location = New System.Drawing.Point(864, 32)
        Me.btnAck.Name = "btnAck"
        Me.btnAck.Size = New System.Drawing.Size(112, 23)
        Me.btnAck.TabIndex = 9
        Me.btnAck.Text = "Acknowledgement"
        '
        'btnInvoice
        '
        Me.btnInvoice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnInvoice.Location = New System.Drawing.Point(864, 8)
        Me.btnInvoice.Name = "btnInvoice"
        Me.btnInvoice.Size = New System.Drawing.Size(112, 23)
        Me.btnInvoice.TabIndex = 8
        Me.btnInvoice.Text = "Invoice"
        '
        'cboCurrency
        '
        Me.cboCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.DropDownWidth = 150
        Me.cboCurrency.Location = New System.Drawing.Point(104, 32)
        Me.cboCurrency.MaxDropDownItems = 20
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(160, 21)
        Me.cboCurrency.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(736, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 24)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "% Abschlag:"
        '
        'txtAbschlag
        '
        Me.txtAbschlag.Location = New System.Drawing.Point(808, 8)
        Me.txtAbschlag.Name = "txtAbschlag"
        Me.txtAbschlag.ReadOnly = True
        Me.txtAbschlag.Size = New System.Drawing.Size(40, 20)
        Me.txtAbschlag.TabIndex = 137
        Me.txtAbschlag.TabStop = False
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(360, 38)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(88, 44)
        Me.btnCustomer.TabIndex = 138
        Me.btnCustomer.Text = "Customer"
        Me.btnCustomer.Visible = False
        '
        'btnCust
        '
        Me.btnCust.Location = New System.Drawing.Point(678, 32)
        Me.btnCust.Name = "btnCust"
        Me.btnCust.Size = New System.Drawing.Size(88, 24)
        Me.btnCust.TabIndex = 138
        Me.btnCust.Text = "Customer"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 370)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 262
        Me.Label7.Text = "Leitweg ID"
        '
        'txtLeitwegID
        '
        Me.txtLeitwegID.Location = New System.Drawing.Point(112, 370)
        Me.txtLeitwegID.MaxLength = 50
        Me.txtLeitwegID.Name = "txtLeitwegID"
        Me.txtLeitwegID.Size = New System.Drawing.Size(144, 20)
        Me.txtLeitwegID.TabIndex = 261
        '
        'frmOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1230, 682)
        Me.Controls.Add(Me.btnCustomer)
        Me.Controls.Add(Me.txtAbschlag)
        Me.Controls.Add(Me.txtMach)
        Me.Controls.Add(Me.txtExRate)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboCurrency)
        Me.Controls.Add(Me.btnCreditNote)
        Me.Controls.Add(Me.btnAck)
        Me.Controls.Add(Me.btnInvoice)
        Me.Controls.Add(Me.btnDupl)
        Me.Controls.Add(Me.cboOrder_type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.btnMachine)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.lblExRate)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblQUOTE_n)
        Me.Name = "frmOrder"
        Me.Text = "Order"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.grdUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagOrderDet.ResumeLayout(False)
        Me.pagOrderDet.PerformLayout()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagLoanderDet.ResumeLayout(False)
        CType(Me.grdLoaner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagWODet.ResumeLayout(False)
        CType(Me.grdWorkord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagDiem.ResumeLayout(False)
        CType(Me.grdDiem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
