<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpdesk
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblQUOTE_n As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblRespeng As System.Windows.Forms.Label
    Friend WithEvents lblProblem As System.Windows.Forms.Label
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents lblDATEIN As System.Windows.Forms.Label
    Friend WithEvents lblPRIORITY As System.Windows.Forms.Label
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents cboRespeng As System.Windows.Forms.ComboBox
    Friend WithEvents cboPriority As BriteVan.clsComboBox
    Friend WithEvents cboOrder_type As BriteVan.clsComboBox
    Friend WithEvents btnMachine As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnWOrdNeu As System.Windows.Forms.Button
    Friend WithEvents btnWOrdBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnWOrdLoeschen As System.Windows.Forms.Button
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents grdWorkord As BriteVan.clsDatagrid
    Friend WithEvents txtMach As System.Windows.Forms.TextBox
    Friend WithEvents txtDatein_d As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOpenIssue As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAbschlag As System.Windows.Forms.TextBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cboSystem As System.Windows.Forms.ComboBox
    Friend WithEvents lblSYSTEM As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnChangeStatus As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSysStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtStatus_d As System.Windows.Forms.TextBox
    Friend WithEvents btnCust As System.Windows.Forms.Button
    Friend WithEvents btnWOrdNeuMach As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVAT_Num As System.Windows.Forms.TextBox
    Friend WithEvents cboProdLine As System.Windows.Forms.ComboBox
    Friend WithEvents lblProdLine As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents cboRepsale As System.Windows.Forms.ComboBox
    Friend WithEvents lblRepsale As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblQUOTE_n = New System.Windows.Forms.Label()
        Me.txtOrder_n = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cboRepsale = New System.Windows.Forms.ComboBox()
        Me.lblRepsale = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtVAT_Num = New System.Windows.Forms.TextBox()
        Me.cboProdLine = New System.Windows.Forms.ComboBox()
        Me.lblProdLine = New System.Windows.Forms.Label()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.lblTax = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnChangeStatus = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSysStatus = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtStatus_d = New System.Windows.Forms.TextBox()
        Me.cboSystem = New System.Windows.Forms.ComboBox()
        Me.lblSYSTEM = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOpenIssue = New System.Windows.Forms.TextBox()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.cboPriority = New BriteVan.clsComboBox()
        Me.cboRespeng = New System.Windows.Forms.ComboBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblRespeng = New System.Windows.Forms.Label()
        Me.lblProblem = New System.Windows.Forms.Label()
        Me.txtProblem = New System.Windows.Forms.TextBox()
        Me.lblDATEIN = New System.Windows.Forms.Label()
        Me.txtDatein_d = New System.Windows.Forms.TextBox()
        Me.lblPRIORITY = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnWOrdNeuMach = New System.Windows.Forms.Button()
        Me.btnWOrdNeu = New System.Windows.Forms.Button()
        Me.btnWOrdBearbeiten = New System.Windows.Forms.Button()
        Me.btnWOrdLoeschen = New System.Windows.Forms.Button()
        Me.grdWorkord = New BriteVan.clsDatagrid(Me.components)
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.lblExRate = New System.Windows.Forms.Label()
        Me.txtExRate = New System.Windows.Forms.TextBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnMachine = New System.Windows.Forms.Button()
        Me.txtMach = New System.Windows.Forms.TextBox()
        Me.cboActivity = New BriteVan.clsComboBox()
        Me.cboOrder_type = New BriteVan.clsComboBox()
        Me.cboCurrency = New BriteVan.clsComboBox()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAbschlag = New System.Windows.Forms.TextBox()
        Me.btnCust = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.grdWorkord, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(8, 88)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 536)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cboRepsale)
        Me.TabPage1.Controls.Add(Me.lblRepsale)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtVAT_Num)
        Me.TabPage1.Controls.Add(Me.cboProdLine)
        Me.TabPage1.Controls.Add(Me.lblProdLine)
        Me.TabPage1.Controls.Add(Me.lblDiscount)
        Me.TabPage1.Controls.Add(Me.txtDiscount)
        Me.TabPage1.Controls.Add(Me.lblTax)
        Me.TabPage1.Controls.Add(Me.txtTax)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.cboSystem)
        Me.TabPage1.Controls.Add(Me.lblSYSTEM)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtOpenIssue)
        Me.TabPage1.Controls.Add(Me.cboStatus)
        Me.TabPage1.Controls.Add(Me.cboPriority)
        Me.TabPage1.Controls.Add(Me.cboRespeng)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.lblRespeng)
        Me.TabPage1.Controls.Add(Me.lblProblem)
        Me.TabPage1.Controls.Add(Me.txtProblem)
        Me.TabPage1.Controls.Add(Me.lblDATEIN)
        Me.TabPage1.Controls.Add(Me.txtDatein_d)
        Me.TabPage1.Controls.Add(Me.lblPRIORITY)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(960, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Order"
        '
        'cboRepsale
        '
        Me.cboRepsale.DropDownWidth = 150
        Me.cboRepsale.Location = New System.Drawing.Point(340, 368)
        Me.cboRepsale.MaxDropDownItems = 20
        Me.cboRepsale.Name = "cboRepsale"
        Me.cboRepsale.Size = New System.Drawing.Size(144, 21)
        Me.cboRepsale.TabIndex = 262
        '
        'lblRepsale
        '
        Me.lblRepsale.Location = New System.Drawing.Point(268, 368)
        Me.lblRepsale.Name = "lblRepsale"
        Me.lblRepsale.Size = New System.Drawing.Size(56, 23)
        Me.lblRepsale.TabIndex = 263
        Me.lblRepsale.Text = "Repsale"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(268, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 261
        Me.Label3.Text = "VAT No"
        '
        'txtVAT_Num
        '
        Me.txtVAT_Num.Enabled = False
        Me.txtVAT_Num.Location = New System.Drawing.Point(340, 269)
        Me.txtVAT_Num.Name = "txtVAT_Num"
        Me.txtVAT_Num.Size = New System.Drawing.Size(144, 20)
        Me.txtVAT_Num.TabIndex = 254
        '
        'cboProdLine
        '
        Me.cboProdLine.DropDownWidth = 150
        Me.cboProdLine.Enabled = False
        Me.cboProdLine.Location = New System.Drawing.Point(340, 341)
        Me.cboProdLine.MaxDropDownItems = 20
        Me.cboProdLine.Name = "cboProdLine"
        Me.cboProdLine.Size = New System.Drawing.Size(144, 21)
        Me.cboProdLine.TabIndex = 257
        '
        'lblProdLine
        '
        Me.lblProdLine.Location = New System.Drawing.Point(268, 341)
        Me.lblProdLine.Name = "lblProdLine"
        Me.lblProdLine.Size = New System.Drawing.Size(56, 23)
        Me.lblProdLine.TabIndex = 260
        Me.lblProdLine.Text = "ProdLine"
        '
        'lblDiscount
        '
        Me.lblDiscount.Location = New System.Drawing.Point(268, 317)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(72, 23)
        Me.lblDiscount.TabIndex = 258
        Me.lblDiscount.Text = "Disc. Factor"
        '
        'txtDiscount
        '
        Me.txtDiscount.Enabled = False
        Me.txtDiscount.Location = New System.Drawing.Point(340, 317)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(144, 20)
        Me.txtDiscount.TabIndex = 256
        '
        'lblTax
        '
        Me.lblTax.Location = New System.Drawing.Point(268, 293)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(56, 23)
        Me.lblTax.TabIndex = 259
        Me.lblTax.Text = "Tax"
        '
        'txtTax
        '
        Me.txtTax.Enabled = False
        Me.txtTax.Location = New System.Drawing.Point(340, 293)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(144, 20)
        Me.txtTax.TabIndex = 255
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnChangeStatus)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtSysStatus)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtStatus_d)
        Me.GroupBox1.Location = New System.Drawing.Point(600, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 82)
        Me.GroupBox1.TabIndex = 253
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Machine Status"
        '
        'btnChangeStatus
        '
        Me.btnChangeStatus.Location = New System.Drawing.Point(232, 32)
        Me.btnChangeStatus.Name = "btnChangeStatus"
        Me.btnChangeStatus.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeStatus.TabIndex = 7
        Me.btnChangeStatus.Text = "Change"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 137
        Me.Label7.Text = "Changed"
        '
        'txtSysStatus
        '
        Me.txtSysStatus.Location = New System.Drawing.Point(96, 48)
        Me.txtSysStatus.Name = "txtSysStatus"
        Me.txtSysStatus.ReadOnly = True
        Me.txtSysStatus.Size = New System.Drawing.Size(112, 20)
        Me.txtSysStatus.TabIndex = 138
        Me.txtSysStatus.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(24, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 23)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Status"
        '
        'txtStatus_d
        '
        Me.txtStatus_d.Location = New System.Drawing.Point(96, 24)
        Me.txtStatus_d.Name = "txtStatus_d"
        Me.txtStatus_d.ReadOnly = True
        Me.txtStatus_d.Size = New System.Drawing.Size(112, 20)
        Me.txtStatus_d.TabIndex = 134
        Me.txtStatus_d.TabStop = False
        '
        'cboSystem
        '
        Me.cboSystem.DropDownWidth = 150
        Me.cboSystem.Location = New System.Drawing.Point(108, 64)
        Me.cboSystem.MaxDropDownItems = 20
        Me.cboSystem.Name = "cboSystem"
        Me.cboSystem.Size = New System.Drawing.Size(144, 21)
        Me.cboSystem.TabIndex = 249
        '
        'lblSYSTEM
        '
        Me.lblSYSTEM.Location = New System.Drawing.Point(4, 64)
        Me.lblSYSTEM.Name = "lblSYSTEM"
        Me.lblSYSTEM.Size = New System.Drawing.Size(100, 23)
        Me.lblSYSTEM.TabIndex = 250
        Me.lblSYSTEM.Text = "SYSTEM"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(504, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "Open Issue"
        '
        'txtOpenIssue
        '
        Me.txtOpenIssue.Location = New System.Drawing.Point(600, 160)
        Me.txtOpenIssue.Multiline = True
        Me.txtOpenIssue.Name = "txtOpenIssue"
        Me.txtOpenIssue.Size = New System.Drawing.Size(344, 168)
        Me.txtOpenIssue.TabIndex = 17
        '
        'cboStatus
        '
        Me.cboStatus.DropDownWidth = 150
        Me.cboStatus.Location = New System.Drawing.Point(108, 128)
        Me.cboStatus.MaxDropDownItems = 20
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(144, 21)
        Me.cboStatus.TabIndex = 26
        '
        'cboPriority
        '
        Me.cboPriority.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPriority.DropDownWidth = 280
        Me.cboPriority.Location = New System.Drawing.Point(108, 104)
        Me.cboPriority.MaxDropDownItems = 20
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Size = New System.Drawing.Size(144, 21)
        Me.cboPriority.TabIndex = 24
        '
        'cboRespeng
        '
        Me.cboRespeng.DropDownWidth = 150
        Me.cboRespeng.Location = New System.Drawing.Point(340, 80)
        Me.cboRespeng.MaxDropDownItems = 20
        Me.cboRespeng.Name = "cboRespeng"
        Me.cboRespeng.Size = New System.Drawing.Size(144, 21)
        Me.cboRespeng.TabIndex = 23
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(4, 128)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblStatus.TabIndex = 88
        Me.lblStatus.Text = "Status"
        '
        'lblRespeng
        '
        Me.lblRespeng.Location = New System.Drawing.Point(268, 80)
        Me.lblRespeng.Name = "lblRespeng"
        Me.lblRespeng.Size = New System.Drawing.Size(56, 23)
        Me.lblRespeng.TabIndex = 52
        Me.lblRespeng.Text = "Respeng"
        '
        'lblProblem
        '
        Me.lblProblem.Location = New System.Drawing.Point(4, 152)
        Me.lblProblem.Name = "lblProblem"
        Me.lblProblem.Size = New System.Drawing.Size(100, 23)
        Me.lblProblem.TabIndex = 58
        Me.lblProblem.Text = "Internal Note"
        '
        'txtProblem
        '
        Me.txtProblem.Location = New System.Drawing.Point(108, 152)
        Me.txtProblem.Multiline = True
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProblem.Size = New System.Drawing.Size(376, 64)
        Me.txtProblem.TabIndex = 28
        '
        'lblDATEIN
        '
        Me.lblDATEIN.Location = New System.Drawing.Point(4, 32)
        Me.lblDATEIN.Name = "lblDATEIN"
        Me.lblDATEIN.Size = New System.Drawing.Size(100, 23)
        Me.lblDATEIN.TabIndex = 62
        Me.lblDATEIN.Text = "DATEIN"
        '
        'txtDatein_d
        '
        Me.txtDatein_d.Location = New System.Drawing.Point(108, 32)
        Me.txtDatein_d.Name = "txtDatein_d"
        Me.txtDatein_d.Size = New System.Drawing.Size(144, 20)
        Me.txtDatein_d.TabIndex = 20
        '
        'lblPRIORITY
        '
        Me.lblPRIORITY.Location = New System.Drawing.Point(4, 104)
        Me.lblPRIORITY.Name = "lblPRIORITY"
        Me.lblPRIORITY.Size = New System.Drawing.Size(100, 23)
        Me.lblPRIORITY.TabIndex = 64
        Me.lblPRIORITY.Text = "PRIORITY"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnWOrdNeuMach)
        Me.TabPage4.Controls.Add(Me.btnWOrdNeu)
        Me.TabPage4.Controls.Add(Me.btnWOrdBearbeiten)
        Me.TabPage4.Controls.Add(Me.btnWOrdLoeschen)
        Me.TabPage4.Controls.Add(Me.grdWorkord)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(960, 510)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Workorder Details"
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
        'btnCust
        '
        Me.btnCust.Location = New System.Drawing.Point(678, 32)
        Me.btnCust.Name = "btnCust"
        Me.btnCust.Size = New System.Drawing.Size(88, 24)
        Me.btnCust.TabIndex = 138
        Me.btnCust.Text = "Customer"
        '
        'frmHelpdesk
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1230, 682)
        Me.Controls.Add(Me.txtAbschlag)
        Me.Controls.Add(Me.txtMach)
        Me.Controls.Add(Me.txtExRate)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboCurrency)
        Me.Controls.Add(Me.cboOrder_type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.btnMachine)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.lblExRate)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblQUOTE_n)
        Me.Name = "frmHelpdesk"
        Me.Text = "Order"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.grdWorkord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
