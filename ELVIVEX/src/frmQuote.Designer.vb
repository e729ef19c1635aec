<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblQUOTE_n = New System.Windows.Forms.Label
        Me.txtQUOTE_n = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cboWarranty = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboSystem = New System.Windows.Forms.ComboBox
        Me.lblSYSTEM = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.cboContact = New System.Windows.Forms.ComboBox
        Me.lblContact = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtVAT_Num = New System.Windows.Forms.TextBox
        Me.btnSalesDok = New System.Windows.Forms.Button
        Me.txtSalesDok = New System.Windows.Forms.TextBox
        Me.btnQuoteTerm = New System.Windows.Forms.Button
        Me.cboPrices = New System.Windows.Forms.ComboBox
        Me.cboShipping = New System.Windows.Forms.ComboBox
        Me.cboValidity = New System.Windows.Forms.ComboBox
        Me.cboPayment = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtContEnd_d = New System.Windows.Forms.TextBox
        Me.lblContrType = New System.Windows.Forms.Label
        Me.txtContrType = New System.Windows.Forms.TextBox
        Me.lblContStart = New System.Windows.Forms.Label
        Me.txtContStart_d = New System.Windows.Forms.TextBox
        Me.txtQuote_Term = New System.Windows.Forms.TextBox
        Me.lblPrint_Rem = New System.Windows.Forms.Label
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox
        Me.lblPO = New System.Windows.Forms.Label
        Me.txtPO = New System.Windows.Forms.TextBox
        Me.lblProblem = New System.Windows.Forms.Label
        Me.txtProblem = New System.Windows.Forms.TextBox
        Me.lblDATEIN = New System.Windows.Forms.Label
        Me.txtDATEIN_d = New System.Windows.Forms.TextBox
        Me.lblDeliTime = New System.Windows.Forms.Label
        Me.txtDeliTime = New System.Windows.Forms.TextBox
        Me.lblShipping = New System.Windows.Forms.Label
        Me.lblPrices = New System.Windows.Forms.Label
        Me.lblPayment = New System.Windows.Forms.Label
        Me.lblValidity = New System.Windows.Forms.Label
        Me.lblDiscount = New System.Windows.Forms.Label
        Me.txtDiscount = New System.Windows.Forms.TextBox
        Me.lblTax = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.btnSCTerms = New System.Windows.Forms.Button
        Me.txtSCTerms = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnChangeAllQuantity = New System.Windows.Forms.Button
        Me.btnCopyContrConf = New System.Windows.Forms.Button
        Me.txtSumme = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnQuoNeu = New System.Windows.Forms.Button
        Me.btnQuoBearbeiten = New System.Windows.Forms.Button
        Me.btnQuoDetLoeschen = New System.Windows.Forms.Button
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.lblExRate = New System.Windows.Forms.Label
        Me.txtExRate = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnMachine = New System.Windows.Forms.Button
        Me.txtQuote_ad = New System.Windows.Forms.TextBox
        Me.cboActivity = New BriteVan.clsComboBox
        Me.cboOrder_type = New BriteVan.clsComboBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnToOrder = New System.Windows.Forms.Button
        Me.btnDupl = New System.Windows.Forms.Button
        Me.cboCurrency = New BriteVan.clsComboBox
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.txtMachine_n = New System.Windows.Forms.TextBox
        Me.btnCust = New System.Windows.Forms.Button
        Me.btnPrintSC = New System.Windows.Forms.Button
        Me.btnPrintQuoteLogo = New System.Windows.Forms.Button
        Me.btnPrintSCQLogo = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblQUOTE_n
        '
        Me.lblQUOTE_n.Location = New System.Drawing.Point(8, 8)
        Me.lblQUOTE_n.Name = "lblQUOTE_n"
        Me.lblQUOTE_n.Size = New System.Drawing.Size(64, 23)
        Me.lblQUOTE_n.TabIndex = 4
        Me.lblQUOTE_n.Text = "QUOTE_n"
        '
        'txtQUOTE_n
        '
        Me.txtQUOTE_n.Location = New System.Drawing.Point(152, 8)
        Me.txtQUOTE_n.MaxLength = 15
        Me.txtQUOTE_n.Name = "txtQUOTE_n"
        Me.txtQUOTE_n.Size = New System.Drawing.Size(112, 20)
        Me.txtQUOTE_n.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 104)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 520)
        Me.TabControl1.TabIndex = 94
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cboWarranty)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cboSystem)
        Me.TabPage1.Controls.Add(Me.lblSYSTEM)
        Me.TabPage1.Controls.Add(Me.cboStatus)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.cboContact)
        Me.TabPage1.Controls.Add(Me.lblContact)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtVAT_Num)
        Me.TabPage1.Controls.Add(Me.btnSalesDok)
        Me.TabPage1.Controls.Add(Me.txtSalesDok)
        Me.TabPage1.Controls.Add(Me.btnQuoteTerm)
        Me.TabPage1.Controls.Add(Me.cboPrices)
        Me.TabPage1.Controls.Add(Me.cboShipping)
        Me.TabPage1.Controls.Add(Me.cboValidity)
        Me.TabPage1.Controls.Add(Me.cboPayment)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.txtQuote_Term)
        Me.TabPage1.Controls.Add(Me.lblPrint_Rem)
        Me.TabPage1.Controls.Add(Me.txtPrint_Rem)
        Me.TabPage1.Controls.Add(Me.lblPO)
        Me.TabPage1.Controls.Add(Me.txtPO)
        Me.TabPage1.Controls.Add(Me.lblProblem)
        Me.TabPage1.Controls.Add(Me.txtProblem)
        Me.TabPage1.Controls.Add(Me.lblDATEIN)
        Me.TabPage1.Controls.Add(Me.txtDATEIN_d)
        Me.TabPage1.Controls.Add(Me.lblDeliTime)
        Me.TabPage1.Controls.Add(Me.txtDeliTime)
        Me.TabPage1.Controls.Add(Me.lblShipping)
        Me.TabPage1.Controls.Add(Me.lblPrices)
        Me.TabPage1.Controls.Add(Me.lblPayment)
        Me.TabPage1.Controls.Add(Me.lblValidity)
        Me.TabPage1.Controls.Add(Me.lblDiscount)
        Me.TabPage1.Controls.Add(Me.txtDiscount)
        Me.TabPage1.Controls.Add(Me.lblTax)
        Me.TabPage1.Controls.Add(Me.txtTax)
        Me.TabPage1.Controls.Add(Me.btnSCTerms)
        Me.TabPage1.Controls.Add(Me.txtSCTerms)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(960, 494)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Quote"
        '
        'cboWarranty
        '
        Me.cboWarranty.DropDownWidth = 150
        Me.cboWarranty.Location = New System.Drawing.Point(344, 272)
        Me.cboWarranty.MaxDropDownItems = 20
        Me.cboWarranty.Name = "cboWarranty"
        Me.cboWarranty.Size = New System.Drawing.Size(144, 21)
        Me.cboWarranty.TabIndex = 257
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(272, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 258
        Me.Label2.Text = "Warranty"
        '
        'cboSystem
        '
        Me.cboSystem.DropDownWidth = 150
        Me.cboSystem.Location = New System.Drawing.Point(344, 104)
        Me.cboSystem.MaxDropDownItems = 20
        Me.cboSystem.Name = "cboSystem"
        Me.cboSystem.Size = New System.Drawing.Size(144, 21)
        Me.cboSystem.TabIndex = 255
        '
        'lblSYSTEM
        '
        Me.lblSYSTEM.Location = New System.Drawing.Point(272, 104)
        Me.lblSYSTEM.Name = "lblSYSTEM"
        Me.lblSYSTEM.Size = New System.Drawing.Size(72, 23)
        Me.lblSYSTEM.TabIndex = 256
        Me.lblSYSTEM.Text = "SYSTEM"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownWidth = 150
        Me.cboStatus.Location = New System.Drawing.Point(112, 104)
        Me.cboStatus.MaxDropDownItems = 20
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(144, 21)
        Me.cboStatus.TabIndex = 15
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 104)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblStatus.TabIndex = 254
        Me.lblStatus.Text = "Status"
        '
        'cboContact
        '
        Me.cboContact.DropDownWidth = 150
        Me.cboContact.Location = New System.Drawing.Point(344, 79)
        Me.cboContact.MaxDropDownItems = 20
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(144, 21)
        Me.cboContact.TabIndex = 22
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(272, 79)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(56, 23)
        Me.lblContact.TabIndex = 252
        Me.lblContact.Text = "Contact"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(272, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 250
        Me.Label3.Text = "VAT No"
        '
        'txtVAT_Num
        '
        Me.txtVAT_Num.Location = New System.Drawing.Point(344, 8)
        Me.txtVAT_Num.Name = "txtVAT_Num"
        Me.txtVAT_Num.Size = New System.Drawing.Size(144, 20)
        Me.txtVAT_Num.TabIndex = 11
        '
        'btnSalesDok
        '
        Me.btnSalesDok.Location = New System.Drawing.Point(8, 128)
        Me.btnSalesDok.Name = "btnSalesDok"
        Me.btnSalesDok.Size = New System.Drawing.Size(88, 24)
        Me.btnSalesDok.TabIndex = 16
        Me.btnSalesDok.Text = "SalesDok"
        '
        'txtSalesDok
        '
        Me.txtSalesDok.Location = New System.Drawing.Point(112, 128)
        Me.txtSalesDok.MaxLength = 250
        Me.txtSalesDok.Name = "txtSalesDok"
        Me.txtSalesDok.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSalesDok.Size = New System.Drawing.Size(376, 20)
        Me.txtSalesDok.TabIndex = 17
        '
        'btnQuoteTerm
        '
        Me.btnQuoteTerm.Location = New System.Drawing.Point(112, 328)
        Me.btnQuoteTerm.Name = "btnQuoteTerm"
        Me.btnQuoteTerm.Size = New System.Drawing.Size(144, 24)
        Me.btnQuoteTerm.TabIndex = 25
        Me.btnQuoteTerm.Text = "Quote_Term"
        '
        'cboPrices
        '
        Me.cboPrices.DropDownWidth = 150
        Me.cboPrices.Location = New System.Drawing.Point(112, 296)
        Me.cboPrices.MaxDropDownItems = 20
        Me.cboPrices.Name = "cboPrices"
        Me.cboPrices.Size = New System.Drawing.Size(144, 21)
        Me.cboPrices.TabIndex = 23
        '
        'cboShipping
        '
        Me.cboShipping.DropDownWidth = 150
        Me.cboShipping.Location = New System.Drawing.Point(112, 272)
        Me.cboShipping.MaxDropDownItems = 20
        Me.cboShipping.Name = "cboShipping"
        Me.cboShipping.Size = New System.Drawing.Size(144, 21)
        Me.cboShipping.TabIndex = 21
        '
        'cboValidity
        '
        Me.cboValidity.DropDownWidth = 150
        Me.cboValidity.Location = New System.Drawing.Point(344, 296)
        Me.cboValidity.MaxDropDownItems = 20
        Me.cboValidity.Name = "cboValidity"
        Me.cboValidity.Size = New System.Drawing.Size(144, 21)
        Me.cboValidity.TabIndex = 24
        '
        'cboPayment
        '
        Me.cboPayment.DropDownWidth = 150
        Me.cboPayment.Location = New System.Drawing.Point(344, 248)
        Me.cboPayment.MaxDropDownItems = 20
        Me.cboPayment.Name = "cboPayment"
        Me.cboPayment.Size = New System.Drawing.Size(144, 21)
        Me.cboPayment.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtContEnd_d)
        Me.GroupBox1.Controls.Add(Me.lblContrType)
        Me.GroupBox1.Controls.Add(Me.txtContrType)
        Me.GroupBox1.Controls.Add(Me.lblContStart)
        Me.GroupBox1.Controls.Add(Me.txtContStart_d)
        Me.GroupBox1.Location = New System.Drawing.Point(584, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 184)
        Me.GroupBox1.TabIndex = 218
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SC Quote"
        '
        'txtContEnd_d
        '
        Me.txtContEnd_d.Location = New System.Drawing.Point(216, 48)
        Me.txtContEnd_d.Name = "txtContEnd_d"
        Me.txtContEnd_d.Size = New System.Drawing.Size(96, 20)
        Me.txtContEnd_d.TabIndex = 30
        '
        'lblContrType
        '
        Me.lblContrType.Location = New System.Drawing.Point(16, 24)
        Me.lblContrType.Name = "lblContrType"
        Me.lblContrType.Size = New System.Drawing.Size(100, 23)
        Me.lblContrType.TabIndex = 218
        Me.lblContrType.Text = "ContrType"
        '
        'txtContrType
        '
        Me.txtContrType.Location = New System.Drawing.Point(120, 24)
        Me.txtContrType.MaxLength = 50
        Me.txtContrType.Name = "txtContrType"
        Me.txtContrType.Size = New System.Drawing.Size(192, 20)
        Me.txtContrType.TabIndex = 28
        '
        'lblContStart
        '
        Me.lblContStart.Location = New System.Drawing.Point(16, 48)
        Me.lblContStart.Name = "lblContStart"
        Me.lblContStart.Size = New System.Drawing.Size(100, 23)
        Me.lblContStart.TabIndex = 220
        Me.lblContStart.Text = "Period"
        '
        'txtContStart_d
        '
        Me.txtContStart_d.Location = New System.Drawing.Point(120, 48)
        Me.txtContStart_d.Name = "txtContStart_d"
        Me.txtContStart_d.Size = New System.Drawing.Size(88, 20)
        Me.txtContStart_d.TabIndex = 29
        '
        'txtQuote_Term
        '
        Me.txtQuote_Term.Location = New System.Drawing.Point(608, 400)
        Me.txtQuote_Term.MaxLength = 250
        Me.txtQuote_Term.Multiline = True
        Me.txtQuote_Term.Name = "txtQuote_Term"
        Me.txtQuote_Term.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtQuote_Term.Size = New System.Drawing.Size(144, 40)
        Me.txtQuote_Term.TabIndex = 101
        Me.txtQuote_Term.Visible = False
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 352)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.Size = New System.Drawing.Size(100, 23)
        Me.lblPrint_Rem.TabIndex = 128
        Me.lblPrint_Rem.Text = "Print_Rem"
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(112, 352)
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(376, 128)
        Me.txtPrint_Rem.TabIndex = 27
        '
        'lblPO
        '
        Me.lblPO.Location = New System.Drawing.Point(8, 8)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.Size = New System.Drawing.Size(100, 23)
        Me.lblPO.TabIndex = 56
        Me.lblPO.Text = "Reference /PO"
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(112, 8)
        Me.txtPO.MaxLength = 60
        Me.txtPO.Multiline = True
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(144, 48)
        Me.txtPO.TabIndex = 10
        '
        'lblProblem
        '
        Me.lblProblem.Location = New System.Drawing.Point(8, 176)
        Me.lblProblem.Name = "lblProblem"
        Me.lblProblem.Size = New System.Drawing.Size(100, 23)
        Me.lblProblem.TabIndex = 58
        Me.lblProblem.Text = "Internal Note"
        '
        'txtProblem
        '
        Me.txtProblem.Location = New System.Drawing.Point(112, 176)
        Me.txtProblem.Multiline = True
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProblem.Size = New System.Drawing.Size(376, 64)
        Me.txtProblem.TabIndex = 18
        '
        'lblDATEIN
        '
        Me.lblDATEIN.Location = New System.Drawing.Point(8, 80)
        Me.lblDATEIN.Name = "lblDATEIN"
        Me.lblDATEIN.Size = New System.Drawing.Size(100, 23)
        Me.lblDATEIN.TabIndex = 62
        Me.lblDATEIN.Text = "DATEIN"
        '
        'txtDATEIN_d
        '
        Me.txtDATEIN_d.Location = New System.Drawing.Point(112, 80)
        Me.txtDATEIN_d.Name = "txtDATEIN_d"
        Me.txtDATEIN_d.Size = New System.Drawing.Size(144, 20)
        Me.txtDATEIN_d.TabIndex = 14
        '
        'lblDeliTime
        '
        Me.lblDeliTime.Location = New System.Drawing.Point(8, 248)
        Me.lblDeliTime.Name = "lblDeliTime"
        Me.lblDeliTime.Size = New System.Drawing.Size(100, 23)
        Me.lblDeliTime.TabIndex = 70
        Me.lblDeliTime.Text = "DeliTime"
        '
        'txtDeliTime
        '
        Me.txtDeliTime.Location = New System.Drawing.Point(112, 248)
        Me.txtDeliTime.MaxLength = 50
        Me.txtDeliTime.Name = "txtDeliTime"
        Me.txtDeliTime.Size = New System.Drawing.Size(144, 20)
        Me.txtDeliTime.TabIndex = 19
        '
        'lblShipping
        '
        Me.lblShipping.Location = New System.Drawing.Point(8, 272)
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.Size = New System.Drawing.Size(100, 23)
        Me.lblShipping.TabIndex = 72
        Me.lblShipping.Text = "Freighter"
        '
        'lblPrices
        '
        Me.lblPrices.Location = New System.Drawing.Point(8, 296)
        Me.lblPrices.Name = "lblPrices"
        Me.lblPrices.Size = New System.Drawing.Size(100, 23)
        Me.lblPrices.TabIndex = 74
        Me.lblPrices.Text = "ShipCosts"
        '
        'lblPayment
        '
        Me.lblPayment.Location = New System.Drawing.Point(272, 248)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.Size = New System.Drawing.Size(56, 23)
        Me.lblPayment.TabIndex = 76
        Me.lblPayment.Text = "Payment"
        '
        'lblValidity
        '
        Me.lblValidity.Location = New System.Drawing.Point(272, 296)
        Me.lblValidity.Name = "lblValidity"
        Me.lblValidity.Size = New System.Drawing.Size(56, 23)
        Me.lblValidity.TabIndex = 78
        Me.lblValidity.Text = "Validity"
        '
        'lblDiscount
        '
        Me.lblDiscount.Location = New System.Drawing.Point(272, 56)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(72, 23)
        Me.lblDiscount.TabIndex = 82
        Me.lblDiscount.Text = "Disc. Factor"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(344, 56)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(144, 20)
        Me.txtDiscount.TabIndex = 13
        '
        'lblTax
        '
        Me.lblTax.Location = New System.Drawing.Point(272, 32)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(56, 23)
        Me.lblTax.TabIndex = 86
        Me.lblTax.Text = "Tax"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(344, 32)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(144, 20)
        Me.txtTax.TabIndex = 12
        '
        'btnSCTerms
        '
        Me.btnSCTerms.Location = New System.Drawing.Point(344, 328)
        Me.btnSCTerms.Name = "btnSCTerms"
        Me.btnSCTerms.Size = New System.Drawing.Size(144, 24)
        Me.btnSCTerms.TabIndex = 26
        Me.btnSCTerms.Text = "SCTerms"
        '
        'txtSCTerms
        '
        Me.txtSCTerms.Location = New System.Drawing.Point(768, 400)
        Me.txtSCTerms.MaxLength = 250
        Me.txtSCTerms.Multiline = True
        Me.txtSCTerms.Name = "txtSCTerms"
        Me.txtSCTerms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSCTerms.Size = New System.Drawing.Size(136, 48)
        Me.txtSCTerms.TabIndex = 227
        Me.txtSCTerms.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnChangeAllQuantity)
        Me.TabPage2.Controls.Add(Me.btnCopyContrConf)
        Me.TabPage2.Controls.Add(Me.txtSumme)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.btnQuoNeu)
        Me.TabPage2.Controls.Add(Me.btnQuoBearbeiten)
        Me.TabPage2.Controls.Add(Me.btnQuoDetLoeschen)
        Me.TabPage2.Controls.Add(Me.grdListe)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(960, 494)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Quote Details"
        '
        'btnChangeAllQuantity
        '
        Me.btnChangeAllQuantity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnChangeAllQuantity.Location = New System.Drawing.Point(832, 40)
        Me.btnChangeAllQuantity.Name = "btnChangeAllQuantity"
        Me.btnChangeAllQuantity.Size = New System.Drawing.Size(120, 23)
        Me.btnChangeAllQuantity.TabIndex = 231
        Me.btnChangeAllQuantity.Text = "Change all quantity"
        '
        'btnCopyContrConf
        '
        Me.btnCopyContrConf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCopyContrConf.Location = New System.Drawing.Point(832, 8)
        Me.btnCopyContrConf.Name = "btnCopyContrConf"
        Me.btnCopyContrConf.Size = New System.Drawing.Size(120, 23)
        Me.btnCopyContrConf.TabIndex = 37
        Me.btnCopyContrConf.Text = "Copy fr Contr Conf"
        '
        'txtSumme
        '
        Me.txtSumme.Enabled = False
        Me.txtSumme.Location = New System.Drawing.Point(64, 464)
        Me.txtSumme.MaxLength = 10
        Me.txtSumme.Name = "txtSumme"
        Me.txtSumme.Size = New System.Drawing.Size(104, 20)
        Me.txtSumme.TabIndex = 229
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 464)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 230
        Me.Label1.Text = "Sum"
        '
        'btnQuoNeu
        '
        Me.btnQuoNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnQuoNeu.Location = New System.Drawing.Point(832, 376)
        Me.btnQuoNeu.Name = "btnQuoNeu"
        Me.btnQuoNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnQuoNeu.TabIndex = 38
        Me.btnQuoNeu.Text = "New"
        '
        'btnQuoBearbeiten
        '
        Me.btnQuoBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnQuoBearbeiten.Location = New System.Drawing.Point(832, 408)
        Me.btnQuoBearbeiten.Name = "btnQuoBearbeiten"
        Me.btnQuoBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnQuoBearbeiten.TabIndex = 39
        Me.btnQuoBearbeiten.Text = "Edit"
        '
        'btnQuoDetLoeschen
        '
        Me.btnQuoDetLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnQuoDetLoeschen.Location = New System.Drawing.Point(832, 440)
        Me.btnQuoDetLoeschen.Name = "btnQuoDetLoeschen"
        Me.btnQuoDetLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnQuoDetLoeschen.TabIndex = 40
        Me.btnQuoDetLoeschen.Text = "Delete"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 8)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(820, 456)
        Me.grdListe.TabIndex = 16
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(8, 40)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(56, 23)
        Me.lblCurrency.TabIndex = 95
        Me.lblCurrency.Text = "Currency"
        '
        'lblExRate
        '
        Me.lblExRate.Location = New System.Drawing.Point(8, 64)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Size = New System.Drawing.Size(56, 23)
        Me.lblExRate.TabIndex = 97
        Me.lblExRate.Text = "ExRate"
        '
        'txtExRate
        '
        Me.txtExRate.Enabled = False
        Me.txtExRate.Location = New System.Drawing.Point(104, 64)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(160, 20)
        Me.txtExRate.TabIndex = 8
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 632)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 36
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(816, 632)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 35
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnMachine
        '
        Me.btnMachine.Location = New System.Drawing.Point(344, 8)
        Me.btnMachine.Name = "btnMachine"
        Me.btnMachine.Size = New System.Drawing.Size(88, 24)
        Me.btnMachine.TabIndex = 4
        Me.btnMachine.Text = "Machine"
        '
        'txtQuote_ad
        '
        Me.txtQuote_ad.Location = New System.Drawing.Point(440, 8)
        Me.txtQuote_ad.Multiline = True
        Me.txtQuote_ad.Name = "txtQuote_ad"
        Me.txtQuote_ad.Size = New System.Drawing.Size(216, 96)
        Me.txtQuote_ad.TabIndex = 7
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
        'btnPrint
        '
        Me.btnPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrint.Location = New System.Drawing.Point(760, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(104, 23)
        Me.btnPrint.TabIndex = 31
        Me.btnPrint.Text = "Print Quote"
        '
        'btnToOrder
        '
        Me.btnToOrder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnToOrder.Location = New System.Drawing.Point(872, 72)
        Me.btnToOrder.Name = "btnToOrder"
        Me.btnToOrder.Size = New System.Drawing.Size(104, 23)
        Me.btnToOrder.TabIndex = 33
        Me.btnToOrder.Text = "Change to Order"
        '
        'btnDupl
        '
        Me.btnDupl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDupl.Location = New System.Drawing.Point(712, 632)
        Me.btnDupl.Name = "btnDupl"
        Me.btnDupl.Size = New System.Drawing.Size(80, 23)
        Me.btnDupl.TabIndex = 34
        Me.btnDupl.Text = "Dupplicate"
        '
        'cboCurrency
        '
        Me.cboCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.DropDownWidth = 150
        Me.cboCurrency.Location = New System.Drawing.Point(104, 40)
        Me.cboCurrency.MaxDropDownItems = 20
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(160, 21)
        Me.cboCurrency.TabIndex = 5
        '
        'txtMachine_n
        '
        Me.txtMachine_n.Location = New System.Drawing.Point(344, 40)
        Me.txtMachine_n.Name = "txtMachine_n"
        Me.txtMachine_n.Size = New System.Drawing.Size(88, 20)
        Me.txtMachine_n.TabIndex = 6
        '
        'btnCust
        '
        Me.btnCust.Location = New System.Drawing.Point(344, 72)
        Me.btnCust.Name = "btnCust"
        Me.btnCust.Size = New System.Drawing.Size(88, 24)
        Me.btnCust.TabIndex = 9
        Me.btnCust.Text = "Customer"
        '
        'btnPrintSC
        '
        Me.btnPrintSC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrintSC.Location = New System.Drawing.Point(760, 40)
        Me.btnPrintSC.Name = "btnPrintSC"
        Me.btnPrintSC.Size = New System.Drawing.Size(104, 23)
        Me.btnPrintSC.TabIndex = 32
        Me.btnPrintSC.Text = "Print SC Quote"
        '
        'btnPrintQuoteLogo
        '
        Me.btnPrintQuoteLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrintQuoteLogo.Location = New System.Drawing.Point(872, 8)
        Me.btnPrintQuoteLogo.Name = "btnPrintQuoteLogo"
        Me.btnPrintQuoteLogo.Size = New System.Drawing.Size(104, 23)
        Me.btnPrintQuoteLogo.TabIndex = 98
        Me.btnPrintQuoteLogo.Text = "Print Quote Logo"
        '
        'btnPrintSCQLogo
        '
        Me.btnPrintSCQLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrintSCQLogo.Location = New System.Drawing.Point(872, 40)
        Me.btnPrintSCQLogo.Name = "btnPrintSCQLogo"
        Me.btnPrintSCQLogo.Size = New System.Drawing.Size(104, 23)
        Me.btnPrintSCQLogo.TabIndex = 99
        Me.btnPrintSCQLogo.Text = "Print SC Q Logo"
        '
        'frmQuote
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnPrintSCQLogo)
        Me.Controls.Add(Me.btnPrintQuoteLogo)
        Me.Controls.Add(Me.btnPrintSC)
        Me.Controls.Add(Me.btnCust)
        Me.Controls.Add(Me.txtMachine_n)
        Me.Controls.Add(Me.cboCurrency)
        Me.Controls.Add(Me.btnDupl)
        Me.Controls.Add(Me.btnToOrder)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.cboOrder_type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.btnMachine)
        Me.Controls.Add(Me.txtQuote_ad)
        Me.Controls.Add(Me.txtExRate)
        Me.Controls.Add(Me.txtQUOTE_n)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.lblExRate)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblQUOTE_n)
        Me.Name = "frmQuote"
        Me.Text = "Quote"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblQUOTE_n As System.Windows.Forms.Label
    Friend WithEvents txtQUOTE_n As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents lblProblem As System.Windows.Forms.Label
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents lblDATEIN As System.Windows.Forms.Label
    Friend WithEvents lblDeliTime As System.Windows.Forms.Label
    Friend WithEvents txtDeliTime As System.Windows.Forms.TextBox
    Friend WithEvents lblShipping As System.Windows.Forms.Label
    Friend WithEvents lblPrices As System.Windows.Forms.Label
    Friend WithEvents lblPayment As System.Windows.Forms.Label
    Friend WithEvents lblValidity As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtQuote_Term As System.Windows.Forms.TextBox
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblContrType As System.Windows.Forms.Label
    Friend WithEvents txtContrType As System.Windows.Forms.TextBox
    Friend WithEvents lblContStart As System.Windows.Forms.Label
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents cboPayment As System.Windows.Forms.ComboBox
    Friend WithEvents cboValidity As System.Windows.Forms.ComboBox
    Friend WithEvents cboShipping As System.Windows.Forms.ComboBox
    Friend WithEvents cboPrices As System.Windows.Forms.ComboBox
    Friend WithEvents cboOrder_type As BriteVan.clsComboBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnToOrder As System.Windows.Forms.Button
    Friend WithEvents btnDupl As System.Windows.Forms.Button
    Friend WithEvents btnMachine As System.Windows.Forms.Button
    Friend WithEvents btnQuoNeu As System.Windows.Forms.Button
    Friend WithEvents btnQuoBearbeiten As System.Windows.Forms.Button
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents txtSCTerms As System.Windows.Forms.TextBox
    Friend WithEvents btnQuoteTerm As System.Windows.Forms.Button
    Friend WithEvents btnSCTerms As System.Windows.Forms.Button
    Friend WithEvents txtContEnd_d As System.Windows.Forms.TextBox
    Friend WithEvents txtContStart_d As System.Windows.Forms.TextBox
    Friend WithEvents txtDATEIN_d As System.Windows.Forms.TextBox
    Friend WithEvents txtSumme As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSalesDok As System.Windows.Forms.TextBox
    Friend WithEvents txtQuote_ad As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVAT_Num As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSalesDok As System.Windows.Forms.Button
    Friend WithEvents btnCopyContrConf As System.Windows.Forms.Button
    Friend WithEvents txtMachine_n As System.Windows.Forms.TextBox
    Friend WithEvents cboContact As System.Windows.Forms.ComboBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents btnCust As System.Windows.Forms.Button
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnPrintSC As System.Windows.Forms.Button
    Friend WithEvents btnQuoDetLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnChangeAllQuantity As System.Windows.Forms.Button
    Friend WithEvents btnPrintQuoteLogo As System.Windows.Forms.Button
    Friend WithEvents btnPrintSCQLogo As System.Windows.Forms.Button
    Friend WithEvents cboSystem As System.Windows.Forms.ComboBox
    Friend WithEvents lblSYSTEM As System.Windows.Forms.Label
    Friend WithEvents cboWarranty As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
