<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaschine
    Inherits System.Windows.Forms.Form

    'Form ueberschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMachine_n = New System.Windows.Forms.Label()
        Me.lblSYSTEM = New System.Windows.Forms.Label()
        Me.txtMachine_n = New System.Windows.Forms.TextBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtOpenIssue = New System.Windows.Forms.TextBox()
        Me.btnShowCust = New System.Windows.Forms.Button()
        Me.btnContactNew = New System.Windows.Forms.Button()
        Me.btnContactEdit = New System.Windows.Forms.Button()
        Me.btnContactDel = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grdPerson = New BriteVan.clsDatagrid(Me.components)
        Me.btnInvoiceAdr = New System.Windows.Forms.Button()
        Me.txtInvo = New System.Windows.Forms.TextBox()
        Me.btnDeliAdr = New System.Windows.Forms.Button()
        Me.txtDeli = New System.Windows.Forms.TextBox()
        Me.btnSite = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grdOrder = New BriteVan.clsDatagrid(Me.components)
        Me.txtAdre = New System.Windows.Forms.TextBox()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnTimeBearbeiten = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.grdPart = New BriteVan.clsDatagrid(Me.components)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grdTelTime = New BriteVan.clsDatagrid(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdXL = New BriteVan.clsDatagrid(Me.components)
        Me.pagSysConfig = New System.Windows.Forms.TabPage()
        Me.btnPart = New System.Windows.Forms.Button()
        Me.btnSysNew = New System.Windows.Forms.Button()
        Me.btnSysEdit = New System.Windows.Forms.Button()
        Me.btnSysDel = New System.Windows.Forms.Button()
        Me.grdSysConf = New BriteVan.clsDatagrid(Me.components)
        Me.pagConConfig = New System.Windows.Forms.TabPage()
        Me.btnCopySystemConf = New System.Windows.Forms.Button()
        Me.btnConNew = New System.Windows.Forms.Button()
        Me.btnConEdit = New System.Windows.Forms.Button()
        Me.btnConDel = New System.Windows.Forms.Button()
        Me.grdConConf = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.cboBackupeng = New System.Windows.Forms.ComboBox()
        Me.cboRespsale = New System.Windows.Forms.ComboBox()
        Me.cboRespeng = New System.Windows.Forms.ComboBox()
        Me.lblRespeng = New System.Windows.Forms.Label()
        Me.lblBackupeng = New System.Windows.Forms.Label()
        Me.lblRepsale = New System.Windows.Forms.Label()
        Me.cboProdLine = New System.Windows.Forms.ComboBox()
        Me.lblSystemID = New System.Windows.Forms.Label()
        Me.txtSystemID = New System.Windows.Forms.TextBox()
        Me.lblMarktSegment = New System.Windows.Forms.Label()
        Me.txtMarktSegment = New System.Windows.Forms.TextBox()
        Me.lblProdLine = New System.Windows.Forms.Label()
        Me.cboLand = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblZahlungsvermerk = New System.Windows.Forms.Label()
        Me.txtZahlungsvermerk = New System.Windows.Forms.TextBox()
        Me.lblJOBNR = New System.Windows.Forms.Label()
        Me.txtJOBNR = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnPrintMachine = New System.Windows.Forms.Button()
        Me.btnQuoteHistory = New System.Windows.Forms.Button()
        Me.btnOrderHistory = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnEditStatus = New System.Windows.Forms.Button()
        Me.btnChangeStatus = New System.Windows.Forms.Button()
        Me.grdUpDown = New BriteVan.clsDatagrid(Me.components)
        Me.lblSite_info = New System.Windows.Forms.Label()
        Me.txtSite_info = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBE_ID = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtVAT_Num = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAnnualPO = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.btnContractDetails = New System.Windows.Forms.TabPage()
        Me.btnCopyContractDetails = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtInst_d = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtWARR_END_d = New System.Windows.Forms.TextBox()
        Me.btnCoIn = New System.Windows.Forms.Button()
        Me.txtCoIn = New System.Windows.Forms.TextBox()
        Me.chkContract = New System.Windows.Forms.CheckBox()
        Me.lblContract = New System.Windows.Forms.Label()
        Me.lblAnnualSCFee = New System.Windows.Forms.Label()
        Me.txtAnnualSCFee = New System.Windows.Forms.TextBox()
        Me.lblContractStart = New System.Windows.Forms.Label()
        Me.txtContractStart_d = New System.Windows.Forms.TextBox()
        Me.lblContractEnd = New System.Windows.Forms.Label()
        Me.txtContractEnd_d = New System.Windows.Forms.TextBox()
        Me.lblContractDet = New System.Windows.Forms.Label()
        Me.txtContractDet = New System.Windows.Forms.TextBox()
        Me.cboSystem = New System.Windows.Forms.ComboBox()
        Me.chkInaktiv = New System.Windows.Forms.CheckBox()
        Me.btnVertrieb = New System.Windows.Forms.Button()
        Me.TabPage1.SuspendLayout()
        CType(Me.grdPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.grdPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTelTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdXL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagSysConfig.SuspendLayout()
        CType(Me.grdSysConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagConConfig.SuspendLayout()
        CType(Me.grdConConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.btnContractDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMachine_n
        '
        Me.lblMachine_n.Location = New System.Drawing.Point(8, 8)
        Me.lblMachine_n.Name = "lblMachine_n"
        Me.lblMachine_n.Size = New System.Drawing.Size(100, 23)
        Me.lblMachine_n.TabIndex = 10
        Me.lblMachine_n.Text = "Machine_n"
        '
        'lblSYSTEM
        '
        Me.lblSYSTEM.Location = New System.Drawing.Point(224, 8)
        Me.lblSYSTEM.Name = "lblSYSTEM"
        Me.lblSYSTEM.Size = New System.Drawing.Size(100, 23)
        Me.lblSYSTEM.TabIndex = 12
        Me.lblSYSTEM.Text = "SYSTEM"
        '
        'txtMachine_n
        '
        Me.txtMachine_n.Location = New System.Drawing.Point(112, 8)
        Me.txtMachine_n.MaxLength = 10
        Me.txtMachine_n.Name = "txtMachine_n"
        Me.txtMachine_n.Size = New System.Drawing.Size(100, 20)
        Me.txtMachine_n.TabIndex = 1
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(864, 624)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 25
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(784, 624)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 24
        Me.btnAbbrechen.Text = "Cancel"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txtOpenIssue)
        Me.TabPage1.Controls.Add(Me.btnShowCust)
        Me.TabPage1.Controls.Add(Me.btnContactNew)
        Me.TabPage1.Controls.Add(Me.btnContactEdit)
        Me.TabPage1.Controls.Add(Me.btnContactDel)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.grdPerson)
        Me.TabPage1.Controls.Add(Me.btnInvoiceAdr)
        Me.TabPage1.Controls.Add(Me.txtInvo)
        Me.TabPage1.Controls.Add(Me.btnDeliAdr)
        Me.TabPage1.Controls.Add(Me.txtDeli)
        Me.TabPage1.Controls.Add(Me.btnSite)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.grdOrder)
        Me.TabPage1.Controls.Add(Me.txtAdre)
        Me.TabPage1.Controls.Add(Me.lblComment)
        Me.TabPage1.Controls.Add(Me.txtComment)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(936, 542)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Machine"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 204)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 234
        Me.Label17.Text = "Open Issue"
        '
        'txtOpenIssue
        '
        Me.txtOpenIssue.Location = New System.Drawing.Point(112, 204)
        Me.txtOpenIssue.Multiline = True
        Me.txtOpenIssue.Name = "txtOpenIssue"
        Me.txtOpenIssue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOpenIssue.Size = New System.Drawing.Size(816, 150)
        Me.txtOpenIssue.TabIndex = 233
        '
        'btnShowCust
        '
        Me.btnShowCust.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnShowCust.Location = New System.Drawing.Point(840, 376)
        Me.btnShowCust.Name = "btnShowCust"
        Me.btnShowCust.Size = New System.Drawing.Size(88, 23)
        Me.btnShowCust.TabIndex = 232
        Me.btnShowCust.Text = "Show"
        '
        'btnContactNew
        '
        Me.btnContactNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnContactNew.Location = New System.Drawing.Point(840, 432)
        Me.btnContactNew.Name = "btnContactNew"
        Me.btnContactNew.Size = New System.Drawing.Size(88, 23)
        Me.btnContactNew.TabIndex = 21
        Me.btnContactNew.Text = "New"
        '
        'btnContactEdit
        '
        Me.btnContactEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnContactEdit.Location = New System.Drawing.Point(840, 464)
        Me.btnContactEdit.Name = "btnContactEdit"
        Me.btnContactEdit.Size = New System.Drawing.Size(88, 23)
        Me.btnContactEdit.TabIndex = 22
        Me.btnContactEdit.Text = "Edit"
        '
        'btnContactDel
        '
        Me.btnContactDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnContactDel.Location = New System.Drawing.Point(840, 496)
        Me.btnContactDel.Name = "btnContactDel"
        Me.btnContactDel.Size = New System.Drawing.Size(88, 23)
        Me.btnContactDel.TabIndex = 23
        Me.btnContactDel.Text = "Delete"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(506, 357)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Contact Persons"
        '
        'grdPerson
        '
        Me.grdPerson.CaptionVisible = False
        Me.grdPerson.DataMember = ""
        Me.grdPerson.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdPerson.Location = New System.Drawing.Point(506, 373)
        Me.grdPerson.Name = "grdPerson"
        Me.grdPerson.ReadOnly = True
        Me.grdPerson.Size = New System.Drawing.Size(328, 146)
        Me.grdPerson.TabIndex = 119
        Me.grdPerson.TabStop = False
        '
        'btnInvoiceAdr
        '
        Me.btnInvoiceAdr.Location = New System.Drawing.Point(640, 8)
        Me.btnInvoiceAdr.Name = "btnInvoiceAdr"
        Me.btnInvoiceAdr.Size = New System.Drawing.Size(88, 24)
        Me.btnInvoiceAdr.TabIndex = 9
        Me.btnInvoiceAdr.Text = "Invoice Adr"
        '
        'txtInvo
        '
        Me.txtInvo.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtInvo.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtInvo.Location = New System.Drawing.Point(736, 8)
        Me.txtInvo.Multiline = True
        Me.txtInvo.Name = "txtInvo"
        Me.txtInvo.ReadOnly = True
        Me.txtInvo.Size = New System.Drawing.Size(192, 96)
        Me.txtInvo.TabIndex = 10
        Me.txtInvo.TabStop = False
        '
        'btnDeliAdr
        '
        Me.btnDeliAdr.Location = New System.Drawing.Point(328, 8)
        Me.btnDeliAdr.Name = "btnDeliAdr"
        Me.btnDeliAdr.Size = New System.Drawing.Size(88, 24)
        Me.btnDeliAdr.TabIndex = 7
        Me.btnDeliAdr.Text = "Delivery Adr"
        '
        'txtDeli
        '
        Me.txtDeli.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtDeli.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtDeli.Location = New System.Drawing.Point(424, 8)
        Me.txtDeli.Multiline = True
        Me.txtDeli.Name = "txtDeli"
        Me.txtDeli.ReadOnly = True
        Me.txtDeli.Size = New System.Drawing.Size(192, 96)
        Me.txtDeli.TabIndex = 8
        Me.txtDeli.TabStop = False
        '
        'btnSite
        '
        Me.btnSite.Location = New System.Drawing.Point(16, 8)
        Me.btnSite.Name = "btnSite"
        Me.btnSite.Size = New System.Drawing.Size(88, 24)
        Me.btnSite.TabIndex = 5
        Me.btnSite.Text = "Site"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(18, 357)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 109
        Me.Label8.Text = "Open Orders"
        '
        'grdOrder
        '
        Me.grdOrder.CaptionVisible = False
        Me.grdOrder.DataMember = ""
        Me.grdOrder.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdOrder.Location = New System.Drawing.Point(18, 373)
        Me.grdOrder.Name = "grdOrder"
        Me.grdOrder.ReadOnly = True
        Me.grdOrder.Size = New System.Drawing.Size(480, 146)
        Me.grdOrder.TabIndex = 108
        Me.grdOrder.TabStop = False
        '
        'txtAdre
        '
        Me.txtAdre.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtAdre.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtAdre.Location = New System.Drawing.Point(112, 8)
        Me.txtAdre.Multiline = True
        Me.txtAdre.Name = "txtAdre"
        Me.txtAdre.ReadOnly = True
        Me.txtAdre.Size = New System.Drawing.Size(192, 96)
        Me.txtAdre.TabIndex = 6
        Me.txtAdre.TabStop = False
        '
        'lblComment
        '
        Me.lblComment.AutoSize = True
        Me.lblComment.Location = New System.Drawing.Point(16, 110)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(51, 13)
        Me.lblComment.TabIndex = 42
        Me.lblComment.Text = "Comment"
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(112, 110)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(816, 88)
        Me.txtComment.TabIndex = 20
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnTimeBearbeiten)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.grdPart)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.grdTelTime)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.grdXL)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(936, 542)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Parts/XL/Tel"
        '
        'btnTimeBearbeiten
        '
        Me.btnTimeBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTimeBearbeiten.Location = New System.Drawing.Point(856, 136)
        Me.btnTimeBearbeiten.Name = "btnTimeBearbeiten"
        Me.btnTimeBearbeiten.Size = New System.Drawing.Size(72, 23)
        Me.btnTimeBearbeiten.TabIndex = 35
        Me.btnTimeBearbeiten.Text = "Edit"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 16)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Order Details"
        '
        'grdPart
        '
        Me.grdPart.CaptionVisible = False
        Me.grdPart.DataMember = ""
        Me.grdPart.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdPart.Location = New System.Drawing.Point(8, 184)
        Me.grdPart.Name = "grdPart"
        Me.grdPart.ReadOnly = True
        Me.grdPart.Size = New System.Drawing.Size(920, 144)
        Me.grdPart.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Tel Support"
        '
        'grdTelTime
        '
        Me.grdTelTime.CaptionVisible = False
        Me.grdTelTime.DataMember = ""
        Me.grdTelTime.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdTelTime.Location = New System.Drawing.Point(8, 24)
        Me.grdTelTime.Name = "grdTelTime"
        Me.grdTelTime.ReadOnly = True
        Me.grdTelTime.Size = New System.Drawing.Size(840, 136)
        Me.grdTelTime.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 336)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Order Details XL"
        '
        'grdXL
        '
        Me.grdXL.CaptionVisible = False
        Me.grdXL.DataMember = ""
        Me.grdXL.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdXL.Location = New System.Drawing.Point(8, 352)
        Me.grdXL.Name = "grdXL"
        Me.grdXL.ReadOnly = True
        Me.grdXL.Size = New System.Drawing.Size(920, 184)
        Me.grdXL.TabIndex = 23
        '
        'pagSysConfig
        '
        Me.pagSysConfig.Controls.Add(Me.btnPart)
        Me.pagSysConfig.Controls.Add(Me.btnSysNew)
        Me.pagSysConfig.Controls.Add(Me.btnSysEdit)
        Me.pagSysConfig.Controls.Add(Me.btnSysDel)
        Me.pagSysConfig.Controls.Add(Me.grdSysConf)
        Me.pagSysConfig.Location = New System.Drawing.Point(4, 22)
        Me.pagSysConfig.Name = "pagSysConfig"
        Me.pagSysConfig.Size = New System.Drawing.Size(936, 542)
        Me.pagSysConfig.TabIndex = 5
        Me.pagSysConfig.Text = "SystemConfiguration"
        '
        'btnPart
        '
        Me.btnPart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPart.Location = New System.Drawing.Point(800, 8)
        Me.btnPart.Name = "btnPart"
        Me.btnPart.Size = New System.Drawing.Size(120, 23)
        Me.btnPart.TabIndex = 36
        Me.btnPart.Text = "View Part"
        '
        'btnSysNew
        '
        Me.btnSysNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSysNew.Location = New System.Drawing.Point(792, 440)
        Me.btnSysNew.Name = "btnSysNew"
        Me.btnSysNew.Size = New System.Drawing.Size(120, 23)
        Me.btnSysNew.TabIndex = 37
        Me.btnSysNew.Text = "New"
        '
        'btnSysEdit
        '
        Me.btnSysEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSysEdit.Location = New System.Drawing.Point(792, 472)
        Me.btnSysEdit.Name = "btnSysEdit"
        Me.btnSysEdit.Size = New System.Drawing.Size(120, 23)
        Me.btnSysEdit.TabIndex = 38
        Me.btnSysEdit.Text = "Edit"
        '
        'btnSysDel
        '
        Me.btnSysDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSysDel.Location = New System.Drawing.Point(792, 504)
        Me.btnSysDel.Name = "btnSysDel"
        Me.btnSysDel.Size = New System.Drawing.Size(120, 23)
        Me.btnSysDel.TabIndex = 39
        Me.btnSysDel.Text = "Delete"
        '
        'grdSysConf
        '
        Me.grdSysConf.CaptionVisible = False
        Me.grdSysConf.DataMember = ""
        Me.grdSysConf.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdSysConf.Location = New System.Drawing.Point(8, 8)
        Me.grdSysConf.Name = "grdSysConf"
        Me.grdSysConf.ReadOnly = True
        Me.grdSysConf.Size = New System.Drawing.Size(776, 520)
        Me.grdSysConf.TabIndex = 24
        '
        'pagConConfig
        '
        Me.pagConConfig.Controls.Add(Me.btnCopySystemConf)
        Me.pagConConfig.Controls.Add(Me.btnConNew)
        Me.pagConConfig.Controls.Add(Me.btnConEdit)
        Me.pagConConfig.Controls.Add(Me.btnConDel)
        Me.pagConConfig.Controls.Add(Me.grdConConf)
        Me.pagConConfig.Location = New System.Drawing.Point(4, 22)
        Me.pagConConfig.Name = "pagConConfig"
        Me.pagConConfig.Size = New System.Drawing.Size(936, 542)
        Me.pagConConfig.TabIndex = 6
        Me.pagConConfig.Text = "System Options"
        '
        'btnCopySystemConf
        '
        Me.btnCopySystemConf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCopySystemConf.Location = New System.Drawing.Point(792, 8)
        Me.btnCopySystemConf.Name = "btnCopySystemConf"
        Me.btnCopySystemConf.Size = New System.Drawing.Size(120, 23)
        Me.btnCopySystemConf.TabIndex = 40
        Me.btnCopySystemConf.Text = "Copy System Conf"
        '
        'btnConNew
        '
        Me.btnConNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnConNew.Location = New System.Drawing.Point(792, 440)
        Me.btnConNew.Name = "btnConNew"
        Me.btnConNew.Size = New System.Drawing.Size(120, 23)
        Me.btnConNew.TabIndex = 41
        Me.btnConNew.Text = "New"
        '
        'btnConEdit
        '
        Me.btnConEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnConEdit.Location = New System.Drawing.Point(792, 472)
        Me.btnConEdit.Name = "btnConEdit"
        Me.btnConEdit.Size = New System.Drawing.Size(120, 23)
        Me.btnConEdit.TabIndex = 42
        Me.btnConEdit.Text = "Edit"
        '
        'btnConDel
        '
        Me.btnConDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnConDel.Location = New System.Drawing.Point(792, 504)
        Me.btnConDel.Name = "btnConDel"
        Me.btnConDel.Size = New System.Drawing.Size(120, 23)
        Me.btnConDel.TabIndex = 43
        Me.btnConDel.Text = "Delete"
        '
        'grdConConf
        '
        Me.grdConConf.CaptionVisible = False
        Me.grdConConf.DataMember = ""
        Me.grdConConf.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdConConf.Location = New System.Drawing.Point(8, 8)
        Me.grdConConf.Name = "grdConConf"
        Me.grdConConf.ReadOnly = True
        Me.grdConConf.Size = New System.Drawing.Size(776, 520)
        Me.grdConConf.TabIndex = 28
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.cboBackupeng)
        Me.TabPage5.Controls.Add(Me.cboRespsale)
        Me.TabPage5.Controls.Add(Me.cboRespeng)
        Me.TabPage5.Controls.Add(Me.lblRespeng)
        Me.TabPage5.Controls.Add(Me.lblBackupeng)
        Me.TabPage5.Controls.Add(Me.lblRepsale)
        Me.TabPage5.Controls.Add(Me.cboProdLine)
        Me.TabPage5.Controls.Add(Me.lblSystemID)
        Me.TabPage5.Controls.Add(Me.txtSystemID)
        Me.TabPage5.Controls.Add(Me.lblMarktSegment)
        Me.TabPage5.Controls.Add(Me.txtMarktSegment)
        Me.TabPage5.Controls.Add(Me.lblProdLine)
        Me.TabPage5.Controls.Add(Me.cboLand)
        Me.TabPage5.Controls.Add(Me.Label2)
        Me.TabPage5.Controls.Add(Me.lblZahlungsvermerk)
        Me.TabPage5.Controls.Add(Me.txtZahlungsvermerk)
        Me.TabPage5.Controls.Add(Me.lblJOBNR)
        Me.TabPage5.Controls.Add(Me.txtJOBNR)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.lblSite_info)
        Me.TabPage5.Controls.Add(Me.txtSite_info)
        Me.TabPage5.Controls.Add(Me.Label7)
        Me.TabPage5.Controls.Add(Me.txtBE_ID)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.txtDiscount)
        Me.TabPage5.Controls.Add(Me.Label5)
        Me.TabPage5.Controls.Add(Me.txtTax)
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.txtVAT_Num)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.txtAnnualPO)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(936, 542)
        Me.TabPage5.TabIndex = 7
        Me.TabPage5.Text = "General Info"
        '
        'cboBackupeng
        '
        Me.cboBackupeng.DropDownWidth = 150
        Me.cboBackupeng.Location = New System.Drawing.Point(525, 485)
        Me.cboBackupeng.MaxDropDownItems = 20
        Me.cboBackupeng.Name = "cboBackupeng"
        Me.cboBackupeng.Size = New System.Drawing.Size(192, 21)
        Me.cboBackupeng.TabIndex = 245
        '
        'cboRespsale
        '
        Me.cboRespsale.DropDownWidth = 150
        Me.cboRespsale.Location = New System.Drawing.Point(525, 509)
        Me.cboRespsale.MaxDropDownItems = 20
        Me.cboRespsale.Name = "cboRespsale"
        Me.cboRespsale.Size = New System.Drawing.Size(192, 21)
        Me.cboRespsale.TabIndex = 246
        '
        'cboRespeng
        '
        Me.cboRespeng.DropDownWidth = 150
        Me.cboRespeng.Location = New System.Drawing.Point(525, 461)
        Me.cboRespeng.MaxDropDownItems = 20
        Me.cboRespeng.Name = "cboRespeng"
        Me.cboRespeng.Size = New System.Drawing.Size(192, 21)
        Me.cboRespeng.TabIndex = 244
        '
        'lblRespeng
        '
        Me.lblRespeng.AutoSize = True
        Me.lblRespeng.Location = New System.Drawing.Point(429, 461)
        Me.lblRespeng.Name = "lblRespeng"
        Me.lblRespeng.Size = New System.Drawing.Size(50, 13)
        Me.lblRespeng.TabIndex = 247
        Me.lblRespeng.Text = "Respeng"
        '
        'lblBackupeng
        '
        Me.lblBackupeng.AutoSize = True
        Me.lblBackupeng.Location = New System.Drawing.Point(429, 485)
        Me.lblBackupeng.Name = "lblBackupeng"
        Me.lblBackupeng.Size = New System.Drawing.Size(62, 13)
        Me.lblBackupeng.TabIndex = 248
        Me.lblBackupeng.Text = "Backupeng"
        '
        'lblRepsale
        '
        Me.lblRepsale.AutoSize = True
        Me.lblRepsale.Location = New System.Drawing.Point(429, 509)
        Me.lblRepsale.Name = "lblRepsale"
        Me.lblRepsale.Size = New System.Drawing.Size(46, 13)
        Me.lblRepsale.TabIndex = 249
        Me.lblRepsale.Text = "Repsale"
        '
        'cboProdLine
        '
        Me.cboProdLine.DropDownWidth = 150
        Me.cboProdLine.Location = New System.Drawing.Point(525, 387)
        Me.cboProdLine.MaxDropDownItems = 20
        Me.cboProdLine.Name = "cboProdLine"
        Me.cboProdLine.Size = New System.Drawing.Size(192, 21)
        Me.cboProdLine.TabIndex = 238
        '
        'lblSystemID
        '
        Me.lblSystemID.AutoSize = True
        Me.lblSystemID.Location = New System.Drawing.Point(429, 411)
        Me.lblSystemID.Name = "lblSystemID"
        Me.lblSystemID.Size = New System.Drawing.Size(52, 13)
        Me.lblSystemID.TabIndex = 243
        Me.lblSystemID.Text = "SystemID"
        '
        'txtSystemID
        '
        Me.txtSystemID.Location = New System.Drawing.Point(525, 411)
        Me.txtSystemID.Name = "txtSystemID"
        Me.txtSystemID.Size = New System.Drawing.Size(192, 20)
        Me.txtSystemID.TabIndex = 239
        '
        'lblMarktSegment
        '
        Me.lblMarktSegment.AutoSize = True
        Me.lblMarktSegment.Location = New System.Drawing.Point(429, 435)
        Me.lblMarktSegment.Name = "lblMarktSegment"
        Me.lblMarktSegment.Size = New System.Drawing.Size(76, 13)
        Me.lblMarktSegment.TabIndex = 242
        Me.lblMarktSegment.Text = "MarktSegment"
        '
        'txtMarktSegment
        '
        Me.txtMarktSegment.Location = New System.Drawing.Point(525, 435)
        Me.txtMarktSegment.MaxLength = 50
        Me.txtMarktSegment.Name = "txtMarktSegment"
        Me.txtMarktSegment.Size = New System.Drawing.Size(192, 20)
        Me.txtMarktSegment.TabIndex = 240
        '
        'lblProdLine
        '
        Me.lblProdLine.AutoSize = True
        Me.lblProdLine.Location = New System.Drawing.Point(429, 387)
        Me.lblProdLine.Name = "lblProdLine"
        Me.lblProdLine.Size = New System.Drawing.Size(49, 13)
        Me.lblProdLine.TabIndex = 241
        Me.lblProdLine.Text = "ProdLine"
        '
        'cboLand
        '
        Me.cboLand.DropDownWidth = 150
        Me.cboLand.Location = New System.Drawing.Point(525, 360)
        Me.cboLand.MaxDropDownItems = 20
        Me.cboLand.Name = "cboLand"
        Me.cboLand.Size = New System.Drawing.Size(192, 21)
        Me.cboLand.TabIndex = 234
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(429, 360)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 237
        Me.Label2.Text = "Country"
        '
        'lblZahlungsvermerk
        '
        Me.lblZahlungsvermerk.AutoSize = True
        Me.lblZahlungsvermerk.Location = New System.Drawing.Point(429, 336)
        Me.lblZahlungsvermerk.Name = "lblZahlungsvermerk"
        Me.lblZahlungsvermerk.Size = New System.Drawing.Size(89, 13)
        Me.lblZahlungsvermerk.TabIndex = 236
        Me.lblZahlungsvermerk.Text = "Zahlungsvermerk"
        '
        'txtZahlungsvermerk
        '
        Me.txtZahlungsvermerk.Location = New System.Drawing.Point(525, 336)
        Me.txtZahlungsvermerk.MaxLength = 60
        Me.txtZahlungsvermerk.Name = "txtZahlungsvermerk"
        Me.txtZahlungsvermerk.Size = New System.Drawing.Size(192, 20)
        Me.txtZahlungsvermerk.TabIndex = 233
        '
        'lblJOBNR
        '
        Me.lblJOBNR.AutoSize = True
        Me.lblJOBNR.Location = New System.Drawing.Point(429, 312)
        Me.lblJOBNR.Name = "lblJOBNR"
        Me.lblJOBNR.Size = New System.Drawing.Size(43, 13)
        Me.lblJOBNR.TabIndex = 235
        Me.lblJOBNR.Text = "JOBNR"
        '
        'txtJOBNR
        '
        Me.txtJOBNR.Location = New System.Drawing.Point(525, 312)
        Me.txtJOBNR.MaxLength = 12
        Me.txtJOBNR.Name = "txtJOBNR"
        Me.txtJOBNR.Size = New System.Drawing.Size(192, 20)
        Me.txtJOBNR.TabIndex = 232
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnPrintMachine)
        Me.GroupBox2.Controls.Add(Me.btnQuoteHistory)
        Me.GroupBox2.Controls.Add(Me.btnOrderHistory)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(344, 296)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Functions"
        '
        'btnPrintMachine
        '
        Me.btnPrintMachine.Location = New System.Drawing.Point(16, 88)
        Me.btnPrintMachine.Name = "btnPrintMachine"
        Me.btnPrintMachine.Size = New System.Drawing.Size(312, 24)
        Me.btnPrintMachine.TabIndex = 55
        Me.btnPrintMachine.Text = "Print Machine Contact Data"
        '
        'btnQuoteHistory
        '
        Me.btnQuoteHistory.Location = New System.Drawing.Point(16, 56)
        Me.btnQuoteHistory.Name = "btnQuoteHistory"
        Me.btnQuoteHistory.Size = New System.Drawing.Size(312, 24)
        Me.btnQuoteHistory.TabIndex = 54
        Me.btnQuoteHistory.Text = "Quote History"
        '
        'btnOrderHistory
        '
        Me.btnOrderHistory.Location = New System.Drawing.Point(16, 24)
        Me.btnOrderHistory.Name = "btnOrderHistory"
        Me.btnOrderHistory.Size = New System.Drawing.Size(312, 24)
        Me.btnOrderHistory.TabIndex = 53
        Me.btnOrderHistory.Text = "Order History"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnEditStatus)
        Me.GroupBox1.Controls.Add(Me.btnChangeStatus)
        Me.GroupBox1.Controls.Add(Me.grdUpDown)
        Me.GroupBox1.Location = New System.Drawing.Point(432, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 280)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Machine Status"
        '
        'btnEditStatus
        '
        Me.btnEditStatus.Location = New System.Drawing.Point(287, 46)
        Me.btnEditStatus.Name = "btnEditStatus"
        Me.btnEditStatus.Size = New System.Drawing.Size(43, 23)
        Me.btnEditStatus.TabIndex = 136
        Me.btnEditStatus.Text = "Edit"
        '
        'btnChangeStatus
        '
        Me.btnChangeStatus.Location = New System.Drawing.Point(287, 19)
        Me.btnChangeStatus.Name = "btnChangeStatus"
        Me.btnChangeStatus.Size = New System.Drawing.Size(43, 23)
        Me.btnChangeStatus.TabIndex = 51
        Me.btnChangeStatus.Text = "Add"
        '
        'grdUpDown
        '
        Me.grdUpDown.CaptionVisible = False
        Me.grdUpDown.DataMember = ""
        Me.grdUpDown.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdUpDown.Location = New System.Drawing.Point(6, 21)
        Me.grdUpDown.Name = "grdUpDown"
        Me.grdUpDown.ReadOnly = True
        Me.grdUpDown.Size = New System.Drawing.Size(279, 253)
        Me.grdUpDown.TabIndex = 135
        '
        'lblSite_info
        '
        Me.lblSite_info.Location = New System.Drawing.Point(8, 160)
        Me.lblSite_info.Name = "lblSite_info"
        Me.lblSite_info.Size = New System.Drawing.Size(100, 23)
        Me.lblSite_info.TabIndex = 123
        Me.lblSite_info.Text = "Site_info"
        '
        'txtSite_info
        '
        Me.txtSite_info.Location = New System.Drawing.Point(112, 160)
        Me.txtSite_info.Multiline = True
        Me.txtSite_info.Name = "txtSite_info"
        Me.txtSite_info.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSite_info.Size = New System.Drawing.Size(240, 56)
        Me.txtSite_info.TabIndex = 49
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "BE_ID"
        '
        'txtBE_ID
        '
        Me.txtBE_ID.Location = New System.Drawing.Point(112, 136)
        Me.txtBE_ID.Name = "txtBE_ID"
        Me.txtBE_ID.Size = New System.Drawing.Size(240, 20)
        Me.txtBE_ID.TabIndex = 48
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 23)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Disc. Factor"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(112, 112)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(240, 20)
        Me.txtDiscount.TabIndex = 47
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Tax"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(112, 64)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(240, 20)
        Me.txtTax.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "VAT_Num"
        '
        'txtVAT_Num
        '
        Me.txtVAT_Num.Location = New System.Drawing.Point(112, 88)
        Me.txtVAT_Num.MaxLength = 20
        Me.txtVAT_Num.Name = "txtVAT_Num"
        Me.txtVAT_Num.Size = New System.Drawing.Size(240, 20)
        Me.txtVAT_Num.TabIndex = 46
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "AnnualPO"
        '
        'txtAnnualPO
        '
        Me.txtAnnualPO.Location = New System.Drawing.Point(112, 16)
        Me.txtAnnualPO.MaxLength = 50
        Me.txtAnnualPO.Multiline = True
        Me.txtAnnualPO.Name = "txtAnnualPO"
        Me.txtAnnualPO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnnualPO.Size = New System.Drawing.Size(240, 48)
        Me.txtAnnualPO.TabIndex = 44
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.btnContractDetails)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.pagSysConfig)
        Me.TabControl1.Controls.Add(Me.pagConConfig)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.ItemSize = New System.Drawing.Size(53, 18)
        Me.TabControl1.Location = New System.Drawing.Point(8, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(944, 568)
        Me.TabControl1.TabIndex = 19
        '
        'btnContractDetails
        '
        Me.btnContractDetails.Controls.Add(Me.btnCopyContractDetails)
        Me.btnContractDetails.Controls.Add(Me.Label12)
        Me.btnContractDetails.Controls.Add(Me.txtInst_d)
        Me.btnContractDetails.Controls.Add(Me.Label3)
        Me.btnContractDetails.Controls.Add(Me.txtWARR_END_d)
        Me.btnContractDetails.Controls.Add(Me.btnCoIn)
        Me.btnContractDetails.Controls.Add(Me.txtCoIn)
        Me.btnContractDetails.Controls.Add(Me.chkContract)
        Me.btnContractDetails.Controls.Add(Me.lblContract)
        Me.btnContractDetails.Controls.Add(Me.lblAnnualSCFee)
        Me.btnContractDetails.Controls.Add(Me.txtAnnualSCFee)
        Me.btnContractDetails.Controls.Add(Me.lblContractStart)
        Me.btnContractDetails.Controls.Add(Me.txtContractStart_d)
        Me.btnContractDetails.Controls.Add(Me.lblContractEnd)
        Me.btnContractDetails.Controls.Add(Me.txtContractEnd_d)
        Me.btnContractDetails.Controls.Add(Me.lblContractDet)
        Me.btnContractDetails.Controls.Add(Me.txtContractDet)
        Me.btnContractDetails.Location = New System.Drawing.Point(4, 22)
        Me.btnContractDetails.Name = "btnContractDetails"
        Me.btnContractDetails.Size = New System.Drawing.Size(936, 542)
        Me.btnContractDetails.TabIndex = 8
        Me.btnContractDetails.Text = "Contract"
        '
        'btnCopyContractDetails
        '
        Me.btnCopyContractDetails.Location = New System.Drawing.Point(368, 56)
        Me.btnCopyContractDetails.Name = "btnCopyContractDetails"
        Me.btnCopyContractDetails.Size = New System.Drawing.Size(96, 40)
        Me.btnCopyContractDetails.TabIndex = 212
        Me.btnCopyContractDetails.Text = "Set Dates for all Contract Details"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 23)
        Me.Label12.TabIndex = 211
        Me.Label12.Text = "Inst Date"
        '
        'txtInst_d
        '
        Me.txtInst_d.Location = New System.Drawing.Point(120, 104)
        Me.txtInst_d.Name = "txtInst_d"
        Me.txtInst_d.Size = New System.Drawing.Size(240, 20)
        Me.txtInst_d.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 209
        Me.Label3.Text = "Warr.  End Date"
        '
        'txtWARR_END_d
        '
        Me.txtWARR_END_d.Location = New System.Drawing.Point(120, 128)
        Me.txtWARR_END_d.Name = "txtWARR_END_d"
        Me.txtWARR_END_d.Size = New System.Drawing.Size(240, 20)
        Me.txtWARR_END_d.TabIndex = 32
        '
        'btnCoIn
        '
        Me.btnCoIn.Location = New System.Drawing.Point(488, 24)
        Me.btnCoIn.Name = "btnCoIn"
        Me.btnCoIn.Size = New System.Drawing.Size(88, 32)
        Me.btnCoIn.TabIndex = 27
        Me.btnCoIn.Text = "Contract Invoice"
        Me.btnCoIn.Visible = False
        '
        'txtCoIn
        '
        Me.txtCoIn.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtCoIn.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtCoIn.Location = New System.Drawing.Point(584, 24)
        Me.txtCoIn.Multiline = True
        Me.txtCoIn.Name = "txtCoIn"
        Me.txtCoIn.ReadOnly = True
        Me.txtCoIn.Size = New System.Drawing.Size(192, 96)
        Me.txtCoIn.TabIndex = 28
        Me.txtCoIn.TabStop = False
        Me.txtCoIn.Visible = False
        '
        'chkContract
        '
        Me.chkContract.Location = New System.Drawing.Point(120, 16)
        Me.chkContract.Name = "chkContract"
        Me.chkContract.Size = New System.Drawing.Size(16, 24)
        Me.chkContract.TabIndex = 26
        Me.chkContract.TabStop = False
        '
        'lblContract
        '
        Me.lblContract.Location = New System.Drawing.Point(16, 24)
        Me.lblContract.Name = "lblContract"
        Me.lblContract.Size = New System.Drawing.Size(80, 23)
        Me.lblContract.TabIndex = 203
        Me.lblContract.Text = "Contract"
        '
        'lblAnnualSCFee
        '
        Me.lblAnnualSCFee.Location = New System.Drawing.Point(16, 176)
        Me.lblAnnualSCFee.Name = "lblAnnualSCFee"
        Me.lblAnnualSCFee.Size = New System.Drawing.Size(100, 23)
        Me.lblAnnualSCFee.TabIndex = 92
        Me.lblAnnualSCFee.Text = "AnnualSCFee"
        '
        'txtAnnualSCFee
        '
        Me.txtAnnualSCFee.Location = New System.Drawing.Point(120, 176)
        Me.txtAnnualSCFee.Name = "txtAnnualSCFee"
        Me.txtAnnualSCFee.Size = New System.Drawing.Size(240, 20)
        Me.txtAnnualSCFee.TabIndex = 33
        '
        'lblContractStart
        '
        Me.lblContractStart.Location = New System.Drawing.Point(16, 56)
        Me.lblContractStart.Name = "lblContractStart"
        Me.lblContractStart.Size = New System.Drawing.Size(100, 23)
        Me.lblContractStart.TabIndex = 62
        Me.lblContractStart.Text = "ContractStart"
        '
        'txtContractStart_d
        '
        Me.txtContractStart_d.Location = New System.Drawing.Point(120, 56)
        Me.txtContractStart_d.Name = "txtContractStart_d"
        Me.txtContractStart_d.Size = New System.Drawing.Size(240, 20)
        Me.txtContractStart_d.TabIndex = 29
        '
        'lblContractEnd
        '
        Me.lblContractEnd.Location = New System.Drawing.Point(16, 80)
        Me.lblContractEnd.Name = "lblContractEnd"
        Me.lblContractEnd.Size = New System.Drawing.Size(100, 23)
        Me.lblContractEnd.TabIndex = 64
        Me.lblContractEnd.Text = "ContractEnd"
        '
        'txtContractEnd_d
        '
        Me.txtContractEnd_d.Location = New System.Drawing.Point(120, 80)
        Me.txtContractEnd_d.Name = "txtContractEnd_d"
        Me.txtContractEnd_d.Size = New System.Drawing.Size(240, 20)
        Me.txtContractEnd_d.TabIndex = 30
        '
        'lblContractDet
        '
        Me.lblContractDet.Location = New System.Drawing.Point(16, 224)
        Me.lblContractDet.Name = "lblContractDet"
        Me.lblContractDet.Size = New System.Drawing.Size(100, 23)
        Me.lblContractDet.TabIndex = 66
        Me.lblContractDet.Text = "ContractDet"
        '
        'txtContractDet
        '
        Me.txtContractDet.Location = New System.Drawing.Point(120, 224)
        Me.txtContractDet.Multiline = True
        Me.txtContractDet.Name = "txtContractDet"
        Me.txtContractDet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContractDet.Size = New System.Drawing.Size(656, 96)
        Me.txtContractDet.TabIndex = 34
        '
        'cboSystem
        '
        Me.cboSystem.DropDownWidth = 150
        Me.cboSystem.Location = New System.Drawing.Point(328, 8)
        Me.cboSystem.MaxDropDownItems = 20
        Me.cboSystem.Name = "cboSystem"
        Me.cboSystem.Size = New System.Drawing.Size(128, 21)
        Me.cboSystem.TabIndex = 2
        '
        'chkInaktiv
        '
        Me.chkInaktiv.Location = New System.Drawing.Point(504, 8)
        Me.chkInaktiv.Name = "chkInaktiv"
        Me.chkInaktiv.Size = New System.Drawing.Size(104, 24)
        Me.chkInaktiv.TabIndex = 3
        Me.chkInaktiv.TabStop = False
        Me.chkInaktiv.Text = "Inaktiv"
        '
        'btnVertrieb
        '
        Me.btnVertrieb.BackColor = System.Drawing.Color.Red
        Me.btnVertrieb.ForeColor = System.Drawing.Color.White
        Me.btnVertrieb.Location = New System.Drawing.Point(719, 8)
        Me.btnVertrieb.Name = "btnVertrieb"
        Me.btnVertrieb.Size = New System.Drawing.Size(221, 21)
        Me.btnVertrieb.TabIndex = 26
        Me.btnVertrieb.Text = "Achtung Vertriebsprojekt aktiv"
        Me.btnVertrieb.UseVisualStyleBackColor = False
        Me.btnVertrieb.Visible = False
        '
        'frmMaschine
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnVertrieb)
        Me.Controls.Add(Me.chkInaktiv)
        Me.Controls.Add(Me.cboSystem)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblMachine_n)
        Me.Controls.Add(Me.txtMachine_n)
        Me.Controls.Add(Me.lblSYSTEM)
        Me.Name = "frmMaschine"
        Me.Text = "Machine"
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.grdPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.grdPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTelTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdXL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagSysConfig.ResumeLayout(False)
        CType(Me.grdSysConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagConConfig.ResumeLayout(False)
        CType(Me.grdConConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.grdUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.btnContractDetails.ResumeLayout(False)
        Me.btnContractDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cboLand As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblZahlungsvermerk As System.Windows.Forms.Label
    Friend WithEvents txtZahlungsvermerk As System.Windows.Forms.TextBox
    Friend WithEvents lblJOBNR As System.Windows.Forms.Label
    Friend WithEvents txtJOBNR As System.Windows.Forms.TextBox
    Friend WithEvents cboProdLine As System.Windows.Forms.ComboBox
    Friend WithEvents lblSystemID As System.Windows.Forms.Label
    Friend WithEvents txtSystemID As System.Windows.Forms.TextBox
    Friend WithEvents lblMarktSegment As System.Windows.Forms.Label
    Friend WithEvents txtMarktSegment As System.Windows.Forms.TextBox
    Friend WithEvents lblProdLine As System.Windows.Forms.Label
    Friend WithEvents cboBackupeng As System.Windows.Forms.ComboBox
    Friend WithEvents cboRespsale As System.Windows.Forms.ComboBox
    Friend WithEvents cboRespeng As System.Windows.Forms.ComboBox
    Friend WithEvents lblRespeng As System.Windows.Forms.Label
    Friend WithEvents lblBackupeng As System.Windows.Forms.Label
    Friend WithEvents lblRepsale As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtOpenIssue As System.Windows.Forms.TextBox
    Friend WithEvents btnEditStatus As System.Windows.Forms.Button
    Friend WithEvents btnVertrieb As System.Windows.Forms.Button
    Friend WithEvents lblMachine_n As System.Windows.Forms.Label
    Friend WithEvents lblSYSTEM As System.Windows.Forms.Label
    Friend WithEvents txtMachine_n As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pagSysConfig As System.Windows.Forms.TabPage
    Friend WithEvents btnSysNew As System.Windows.Forms.Button
    Friend WithEvents btnSysEdit As System.Windows.Forms.Button
    Friend WithEvents btnSysDel As System.Windows.Forms.Button
    Friend WithEvents grdSysConf As BriteVan.clsDatagrid
    Friend WithEvents pagConConfig As System.Windows.Forms.TabPage
    Friend WithEvents btnConNew As System.Windows.Forms.Button
    Friend WithEvents btnConEdit As System.Windows.Forms.Button
    Friend WithEvents btnConDel As System.Windows.Forms.Button
    Friend WithEvents grdConConf As BriteVan.clsDatagrid
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblAnnualSCFee As System.Windows.Forms.Label
    Friend WithEvents txtAnnualSCFee As System.Windows.Forms.TextBox
    Friend WithEvents lblContractStart As System.Windows.Forms.Label
    Friend WithEvents lblContractEnd As System.Windows.Forms.Label
    Friend WithEvents lblContractDet As System.Windows.Forms.Label
    Friend WithEvents txtContractDet As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAnnualPO As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtVAT_Num As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBE_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents chkContract As System.Windows.Forms.CheckBox
    Friend WithEvents lblContract As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtInvo As System.Windows.Forms.TextBox
    Friend WithEvents txtDeli As System.Windows.Forms.TextBox
    Friend WithEvents txtAdre As System.Windows.Forms.TextBox
    Friend WithEvents txtCoIn As System.Windows.Forms.TextBox
    Friend WithEvents grdOrder As BriteVan.clsDatagrid
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtContractStart_d As System.Windows.Forms.TextBox
    Friend WithEvents txtContractEnd_d As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents grdPerson As BriteVan.clsDatagrid
    Friend WithEvents lblSite_info As System.Windows.Forms.Label
    Friend WithEvents txtSite_info As System.Windows.Forms.TextBox
    Friend WithEvents txtWARR_END_d As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtInst_d As System.Windows.Forms.TextBox
    Friend WithEvents btnCopySystemConf As System.Windows.Forms.Button
    Friend WithEvents btnContactEdit As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents grdTelTime As BriteVan.clsDatagrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnChangeStatus As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnPart As System.Windows.Forms.Button
    Friend WithEvents btnInvoiceAdr As System.Windows.Forms.Button
    Friend WithEvents btnDeliAdr As System.Windows.Forms.Button
    Friend WithEvents btnSite As System.Windows.Forms.Button
    Friend WithEvents btnCoIn As System.Windows.Forms.Button
    Friend WithEvents grdPart As BriteVan.clsDatagrid
    Friend WithEvents grdXL As BriteVan.clsDatagrid
    Friend WithEvents grdUpDown As BriteVan.clsDatagrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOrderHistory As System.Windows.Forms.Button
    Friend WithEvents btnQuoteHistory As System.Windows.Forms.Button
    Friend WithEvents btnTimeBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnContactDel As System.Windows.Forms.Button
    Friend WithEvents btnContactNew As System.Windows.Forms.Button
    Friend WithEvents cboSystem As System.Windows.Forms.ComboBox
    Friend WithEvents chkInaktiv As System.Windows.Forms.CheckBox
    Friend WithEvents btnContractDetails As System.Windows.Forms.TabPage
    Friend WithEvents btnCopyContractDetails As System.Windows.Forms.Button
    Friend WithEvents btnShowCust As System.Windows.Forms.Button
    Friend WithEvents btnPrintMachine As System.Windows.Forms.Button
End Class
