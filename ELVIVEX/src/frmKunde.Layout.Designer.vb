Imports BriteVan

Partial Public Class frmKunde
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code 
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKunde))
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.grpStammdaten = New System.Windows.Forms.GroupBox()
        Me.btnAddKenz2 = New System.Windows.Forms.Button()
        Me.btnDelKenz2 = New System.Windows.Forms.Button()
        Me.lblKen2 = New System.Windows.Forms.Label()
        Me.lstKen2 = New System.Windows.Forms.ListBox()
        Me.btnAddKenz5 = New System.Windows.Forms.Button()
        Me.btnDelKenz5 = New System.Windows.Forms.Button()
        Me.lblKen5 = New System.Windows.Forms.Label()
        Me.lstKen5 = New System.Windows.Forms.ListBox()
        Me.btnAddKenz4 = New System.Windows.Forms.Button()
        Me.btnDelKenz4 = New System.Windows.Forms.Button()
        Me.lblKen4 = New System.Windows.Forms.Label()
        Me.lstKen4 = New System.Windows.Forms.ListBox()
        Me.btnAddKenz3 = New System.Windows.Forms.Button()
        Me.btnDelKenz3 = New System.Windows.Forms.Button()
        Me.lblKen3 = New System.Windows.Forms.Label()
        Me.lstKen3 = New System.Windows.Forms.ListBox()
        Me.btnAddKenz1 = New System.Windows.Forms.Button()
        Me.btnDelKenz1 = New System.Windows.Forms.Button()
        Me.lblKen1 = New System.Windows.Forms.Label()
        Me.lstKen1 = New System.Windows.Forms.ListBox()
        Me.pagNotiz = New System.Windows.Forms.TabPage()
        Me.btnErledigt = New System.Windows.Forms.Button()
        Me.btnNotizBearb = New System.Windows.Forms.Button()
        Me.grdNotiz = New BriteVan.clsDatagrid(Me.components)
        Me.btnNotizNeu = New System.Windows.Forms.Button()
        Me.btnNotizDel = New System.Windows.Forms.Button()
        Me.pagAspa = New System.Windows.Forms.TabPage()
        Me.btnAspaBearbeiten = New System.Windows.Forms.Button()
        Me.grdAspa = New BriteVan.clsDatagrid(Me.components)
        Me.btnAspaNeu = New System.Windows.Forms.Button()
        Me.btnAspaLoeschen = New System.Windows.Forms.Button()
        Me.pagAngebot = New System.Windows.Forms.TabPage()
        Me.btnAngeBearbeiten = New System.Windows.Forms.Button()
        Me.grdAngebot = New BriteVan.clsDatagrid(Me.components)
        Me.pagRechnung = New System.Windows.Forms.TabPage()
        Me.btnRechBearbeiten = New System.Windows.Forms.Button()
        Me.grdReGuMa = New BriteVan.clsDatagrid(Me.components)
        Me.pagDokument = New System.Windows.Forms.TabPage()
        Me.btnDokuBearbeiten = New System.Windows.Forms.Button()
        Me.btnDokuLoeschen = New System.Windows.Forms.Button()
        Me.grdDokument = New BriteVan.clsDatagrid(Me.components)
        Me.btnDokuNeu = New System.Windows.Forms.Button()
        Me.tabKunde = New System.Windows.Forms.TabControl()
        Me.pagDelivery = New System.Windows.Forms.TabPage()
        Me.btnDelivEdit = New System.Windows.Forms.Button()
        Me.grdDelivery = New BriteVan.clsDatagrid(Me.components)
        Me.pagProjekt = New System.Windows.Forms.TabPage()
        Me.btnProjektBearb = New System.Windows.Forms.Button()
        Me.grdProjekt = New BriteVan.clsDatagrid(Me.components)
        Me.btnProjektNeu = New System.Windows.Forms.Button()
        Me.btnProjektDel = New System.Windows.Forms.Button()
        Me.pagMachine = New System.Windows.Forms.TabPage()
        Me.btnMachBearbeiten = New System.Windows.Forms.Button()
        Me.grdMach = New BriteVan.clsDatagrid(Me.components)
        Me.pagCredit = New System.Windows.Forms.TabPage()
        Me.btnCreditEdit = New System.Windows.Forms.Button()
        Me.grdCredit = New BriteVan.clsDatagrid(Me.components)
        Me.pagSync = New System.Windows.Forms.TabPage()
        Me.btnAddKenz6 = New System.Windows.Forms.Button()
        Me.btnDelKenz6 = New System.Windows.Forms.Button()
        Me.lblKen6 = New System.Windows.Forms.Label()
        Me.lstKen6 = New System.Windows.Forms.ListBox()
        Me.pagSamp = New System.Windows.Forms.TabPage()
        Me.btnEditSamples = New System.Windows.Forms.Button()
        Me.grdSamples = New BriteVan.clsDatagrid(Me.components)
        Me.chkKummuliert = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.pagAdre = New System.Windows.Forms.TabPage()
        Me.chkXRechnung = New System.Windows.Forms.CheckBox()
        Me.cboLand = New System.Windows.Forms.ComboBox()
        Me.txtAdreDesc = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboKe11 = New System.Windows.Forms.ComboBox()
        Me.lblKen11 = New System.Windows.Forms.Label()
        Me.cboKe10 = New System.Windows.Forms.ComboBox()
        Me.lblKen10 = New System.Windows.Forms.Label()
        Me.btnImpZA = New System.Windows.Forms.Button()
        Me.btnDialMob = New System.Windows.Forms.Button()
        Me.btnDialTel2 = New System.Windows.Forms.Button()
        Me.btnDialTel = New System.Windows.Forms.Button()
        Me.btnBrief = New System.Windows.Forms.Button()
        Me.chkInaktiv = New System.Windows.Forms.CheckBox()
        Me.chkInfoMail = New System.Windows.Forms.CheckBox()
        Me.txtKunden_n = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnWeb = New System.Windows.Forms.Button()
        Me.btnEmail = New System.Windows.Forms.Button()
        Me.btnKopAdre = New System.Windows.Forms.Button()
        Me.txtTitel = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtInternet = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFunktion = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtAbteilung = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMobiltelefon = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtGebDat_d = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtName2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboAnre = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtVorname = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtOrt = New System.Windows.Forms.TextBox()
        Me.txtStrasse = New System.Windows.Forms.TextBox()
        Me.txtPLZ = New System.Windows.Forms.TextBox()
        Me.txtTelefon = New System.Windows.Forms.TextBox()
        Me.txtTelefon2 = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pagAdreExt = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.grdLog = New BriteVan.clsDatagrid(Me.components)
        Me.btnCopyAdreSpec = New System.Windows.Forms.Button()
        Me.txtAdreText = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCreate_d = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.btnPrintCust = New System.Windows.Forms.Button()
        Me.grpStammdaten.SuspendLayout()
        Me.pagNotiz.SuspendLayout()
        CType(Me.grdNotiz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagAspa.SuspendLayout()
        CType(Me.grdAspa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagAngebot.SuspendLayout()
        CType(Me.grdAngebot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagRechnung.SuspendLayout()
        CType(Me.grdReGuMa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagDokument.SuspendLayout()
        CType(Me.grdDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabKunde.SuspendLayout()
        Me.pagDelivery.SuspendLayout()
        CType(Me.grdDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagProjekt.SuspendLayout()
        CType(Me.grdProjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagMachine.SuspendLayout()
        CType(Me.grdMach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagCredit.SuspendLayout()
        CType(Me.grdCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagSync.SuspendLayout()
        Me.pagSamp.SuspendLayout()
        CType(Me.grdSamples, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.pagAdre.SuspendLayout()
        Me.pagAdreExt.SuspendLayout()
        CType(Me.grdLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(904, 632)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 4
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(824, 632)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 5
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnMoveUp
        '
        Me.btnMoveUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMoveUp.Location = New System.Drawing.Point(16, 629)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(256, 23)
        Me.btnMoveUp.TabIndex = 3
        Me.btnMoveUp.Text = "Company"
        '
        'grpStammdaten
        '
        Me.grpStammdaten.Controls.Add(Me.btnAddKenz2)
        Me.grpStammdaten.Controls.Add(Me.btnDelKenz2)
        Me.grpStammdaten.Controls.Add(Me.lblKen2)
        Me.grpStammdaten.Controls.Add(Me.lstKen2)
        Me.grpStammdaten.Controls.Add(Me.btnAddKenz5)
        Me.grpStammdaten.Controls.Add(Me.btnDelKenz5)
        Me.grpStammdaten.Controls.Add(Me.lblKen5)
        Me.grpStammdaten.Controls.Add(Me.lstKen5)
        Me.grpStammdaten.Controls.Add(Me.btnAddKenz4)
        Me.grpStammdaten.Controls.Add(Me.btnDelKenz4)
        Me.grpStammdaten.Controls.Add(Me.lblKen4)
        Me.grpStammdaten.Controls.Add(Me.lstKen4)
        Me.grpStammdaten.Controls.Add(Me.btnAddKenz3)
        Me.grpStammdaten.Controls.Add(Me.btnDelKenz3)
        Me.grpStammdaten.Controls.Add(Me.lblKen3)
        Me.grpStammdaten.Controls.Add(Me.lstKen3)
        Me.grpStammdaten.Controls.Add(Me.btnAddKenz1)
        Me.grpStammdaten.Controls.Add(Me.btnDelKenz1)
        Me.grpStammdaten.Controls.Add(Me.lblKen1)
        Me.grpStammdaten.Controls.Add(Me.lstKen1)
        Me.grpStammdaten.Location = New System.Drawing.Point(730, 8)
        Me.grpStammdaten.Name = "grpStammdaten"
        Me.grpStammdaten.Size = New System.Drawing.Size(254, 616)
        Me.grpStammdaten.TabIndex = 2
        Me.grpStammdaten.TabStop = False
        Me.grpStammdaten.Text = "Features"
        '
        'btnAddKenz2
        '
        Me.btnAddKenz2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAddKenz2.Location = New System.Drawing.Point(222, 160)
        Me.btnAddKenz2.Name = "btnAddKenz2"
        Me.btnAddKenz2.Size = New System.Drawing.Size(24, 23)
        Me.btnAddKenz2.TabIndex = 4
        Me.btnAddKenz2.Text = "+"
        '
        'btnDelKenz2
        '
        Me.btnDelKenz2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelKenz2.Location = New System.Drawing.Point(222, 200)
        Me.btnDelKenz2.Name = "btnDelKenz2"
        Me.btnDelKenz2.Size = New System.Drawing.Size(24, 23)
        Me.btnDelKenz2.TabIndex = 5
        Me.btnDelKenz2.Text = "-"
        '
        'lblKen2
        '
        Me.lblKen2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen2.Location = New System.Drawing.Point(8, 136)
        Me.lblKen2.Name = "lblKen2"
        Me.lblKen2.Size = New System.Drawing.Size(88, 16)
        Me.lblKen2.TabIndex = 118
        Me.lblKen2.Text = "Ken2"
        '
        'lstKen2
        '
        Me.lstKen2.Location = New System.Drawing.Point(8, 152)
        Me.lstKen2.Name = "lstKen2"
        Me.lstKen2.Size = New System.Drawing.Size(208, 95)
        Me.lstKen2.TabIndex = 3
        '
        'btnAddKenz5
        '
        Me.btnAddKenz5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAddKenz5.Location = New System.Drawing.Point(222, 520)
        Me.btnAddKenz5.Name = "btnAddKenz5"
        Me.btnAddKenz5.Size = New System.Drawing.Size(24, 23)
        Me.btnAddKenz5.TabIndex = 13
        Me.btnAddKenz5.Text = "+"
        '
        'btnDelKenz5
        '
        Me.btnDelKenz5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelKenz5.Location = New System.Drawing.Point(222, 560)
        Me.btnDelKenz5.Name = "btnDelKenz5"
        Me.btnDelKenz5.Size = New System.Drawing.Size(24, 23)
        Me.btnDelKenz5.TabIndex = 14
        Me.btnDelKenz5.Text = "-"
        '
        'lblKen5
        '
        Me.lblKen5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen5.Location = New System.Drawing.Point(8, 496)
        Me.lblKen5.Name = "lblKen5"
        Me.lblKen5.Size = New System.Drawing.Size(88, 16)
        Me.lblKen5.TabIndex = 114
        Me.lblKen5.Text = "Ken5"
        '
        'lstKen5
        '
        Me.lstKen5.Location = New System.Drawing.Point(8, 512)
        Me.lstKen5.Name = "lstKen5"
        Me.lstKen5.Size = New System.Drawing.Size(208, 95)
        Me.lstKen5.TabIndex = 12
        '
        'btnAddKenz4
        '
        Me.btnAddKenz4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAddKenz4.Location = New System.Drawing.Point(222, 400)
        Me.btnAddKenz4.Name = "btnAddKenz4"
        Me.btnAddKenz4.Size = New System.Drawing.Size(24, 23)
        Me.btnAddKenz4.TabIndex = 10
        Me.btnAddKenz4.Text = "+"
        '
        'btnDelKenz4
        '
        Me.btnDelKenz4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelKenz4.Location = New System.Drawing.Point(222, 440)
        Me.btnDelKenz4.Name = "btnDelKenz4"
        Me.btnDelKenz4.Size = New System.Drawing.Size(24, 23)
        Me.btnDelKenz4.TabIndex = 11
        Me.btnDelKenz4.Text = "-"
        '
        'lblKen4
        '
        Me.lblKen4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen4.Location = New System.Drawing.Point(8, 376)
        Me.lblKen4.Name = "lblKen4"
        Me.lblKen4.Size = New System.Drawing.Size(88, 16)
        Me.lblKen4.TabIndex = 111
        Me.lblKen4.Text = "Ken4"
        '
        'lstKen4
        '
        Me.lstKen4.Location = New System.Drawing.Point(8, 392)
        Me.lstKen4.Name = "lstKen4"
        Me.lstKen4.Size = New System.Drawing.Size(208, 95)
        Me.lstKen4.TabIndex = 9
        '
        'btnAddKenz3
        '
        Me.btnAddKenz3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAddKenz3.Location = New System.Drawing.Point(222, 280)
        Me.btnAddKenz3.Name = "btnAddKenz3"
        Me.btnAddKenz3.Size = New System.Drawing.Size(24, 23)
        Me.btnAddKenz3.TabIndex = 7
        Me.btnAddKenz3.Text = "+"
        '
        'btnDelKenz3
        '
        Me.btnDelKenz3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelKenz3.Location = New System.Drawing.Point(222, 320)
        Me.btnDelKenz3.Name = "btnDelKenz3"
        Me.btnDelKenz3.Size = New System.Drawing.Size(24, 23)
        Me.btnDelKenz3.TabIndex = 8
        Me.btnDelKenz3.Text = "-"
        '
        'lblKen3
        '
        Me.lblKen3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen3.Location = New System.Drawing.Point(8, 256)
        Me.lblKen3.Name = "lblKen3"
        Me.lblKen3.Size = New System.Drawing.Size(88, 16)
        Me.lblKen3.TabIndex = 108
        Me.lblKen3.Text = "Ken3"
        '
        'lstKen3
        '
        Me.lstKen3.Location = New System.Drawing.Point(8, 272)
        Me.lstKen3.Name = "lstKen3"
        Me.lstKen3.Size = New System.Drawing.Size(208, 95)
        Me.lstKen3.TabIndex = 6
        '
        'btnAddKenz1
        '
        Me.btnAddKenz1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAddKenz1.Location = New System.Drawing.Point(222, 40)
        Me.btnAddKenz1.Name = "btnAddKenz1"
        Me.btnAddKenz1.Size = New System.Drawing.Size(24, 23)
        Me.btnAddKenz1.TabIndex = 1
        Me.btnAddKenz1.Text = "+"
        '
        'btnDelKenz1
        '
        Me.btnDelKenz1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelKenz1.Location = New System.Drawing.Point(222, 80)
        Me.btnDelKenz1.Name = "btnDelKenz1"
        Me.btnDelKenz1.Size = New System.Drawing.Size(24, 23)
        Me.btnDelKenz1.TabIndex = 2
        Me.btnDelKenz1.Text = "-"
        '
        'lblKen1
        '
        Me.lblKen1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen1.Location = New System.Drawing.Point(8, 19)
        Me.lblKen1.Name = "lblKen1"
        Me.lblKen1.Size = New System.Drawing.Size(88, 16)
        Me.lblKen1.TabIndex = 105
        Me.lblKen1.Text = "Ken1"
        '
        'lstKen1
        '
        Me.lstKen1.Location = New System.Drawing.Point(8, 35)
        Me.lstKen1.Name = "lstKen1"
        Me.lstKen1.Size = New System.Drawing.Size(208, 95)
        Me.lstKen1.TabIndex = 0
        '
        'pagNotiz
        '
        Me.pagNotiz.Controls.Add(Me.btnErledigt)
        Me.pagNotiz.Controls.Add(Me.btnNotizBearb)
        Me.pagNotiz.Controls.Add(Me.grdNotiz)
        Me.pagNotiz.Controls.Add(Me.btnNotizNeu)
        Me.pagNotiz.Controls.Add(Me.btnNotizDel)
        Me.pagNotiz.Location = New System.Drawing.Point(4, 22)
        Me.pagNotiz.Name = "pagNotiz"
        Me.pagNotiz.Size = New System.Drawing.Size(708, 238)
        Me.pagNotiz.TabIndex = 0
        Me.pagNotiz.Text = "Notes"
        '
        'btnErledigt
        '
        Me.btnErledigt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnErledigt.Location = New System.Drawing.Point(272, 208)
        Me.btnErledigt.Name = "btnErledigt"
        Me.btnErledigt.Size = New System.Drawing.Size(75, 23)
        Me.btnErledigt.TabIndex = 3
        Me.btnErledigt.Text = "Settled"
        '
        'btnNotizBearb
        '
        Me.btnNotizBearb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNotizBearb.Location = New System.Drawing.Point(96, 208)
        Me.btnNotizBearb.Name = "btnNotizBearb"
        Me.btnNotizBearb.Size = New System.Drawing.Size(75, 23)
        Me.btnNotizBearb.TabIndex = 1
        Me.btnNotizBearb.Text = "Edit"
        '
        'grdNotiz
        '
        Me.grdNotiz.CaptionVisible = False
        Me.grdNotiz.DataMember = ""
        Me.grdNotiz.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdNotiz.Location = New System.Drawing.Point(8, 8)
        Me.grdNotiz.Name = "grdNotiz"
        Me.grdNotiz.ReadOnly = True
        Me.grdNotiz.Size = New System.Drawing.Size(672, 192)
        Me.grdNotiz.TabIndex = 4
        '
        'btnNotizNeu
        '
        Me.btnNotizNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNotizNeu.Location = New System.Drawing.Point(8, 208)
        Me.btnNotizNeu.Name = "btnNotizNeu"
        Me.btnNotizNeu.Size = New System.Drawing.Size(75, 23)
        Me.btnNotizNeu.TabIndex = 0
        Me.btnNotizNeu.Text = "New"
        '
        'btnNotizDel
        '
        Me.btnNotizDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNotizDel.Location = New System.Drawing.Point(184, 208)
        Me.btnNotizDel.Name = "btnNotizDel"
        Me.btnNotizDel.Size = New System.Drawing.Size(75, 23)
        Me.btnNotizDel.TabIndex = 2
        Me.btnNotizDel.Text = "Delete"
        '
        'pagAspa
        '
        Me.pagAspa.Controls.Add(Me.btnAspaBearbeiten)
        Me.pagAspa.Controls.Add(Me.grdAspa)
        Me.pagAspa.Controls.Add(Me.btnAspaNeu)
        Me.pagAspa.Controls.Add(Me.btnAspaLoeschen)
        Me.pagAspa.Location = New System.Drawing.Point(4, 22)
        Me.pagAspa.Name = "pagAspa"
        Me.pagAspa.Size = New System.Drawing.Size(708, 238)
        Me.pagAspa.TabIndex = 1
        Me.pagAspa.Text = "Contact person"
        '
        'btnAspaBearbeiten
        '
        Me.btnAspaBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAspaBearbeiten.Location = New System.Drawing.Point(96, 208)
        Me.btnAspaBearbeiten.Name = "btnAspaBearbeiten"
        Me.btnAspaBearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnAspaBearbeiten.TabIndex = 1
        Me.btnAspaBearbeiten.Text = "Edit"
        '
        'grdAspa
        '
        Me.grdAspa.CaptionVisible = False
        Me.grdAspa.DataMember = ""
        Me.grdAspa.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdAspa.Location = New System.Drawing.Point(8, 8)
        Me.grdAspa.Name = "grdAspa"
        Me.grdAspa.ReadOnly = True
        Me.grdAspa.Size = New System.Drawing.Size(672, 192)
        Me.grdAspa.TabIndex = 3
        '
        'btnAspaNeu
        '
        Me.btnAspaNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAspaNeu.Location = New System.Drawing.Point(8, 208)
        Me.btnAspaNeu.Name = "btnAspaNeu"
        Me.btnAspaNeu.Size = New System.Drawing.Size(75, 23)
        Me.btnAspaNeu.TabIndex = 0
        Me.btnAspaNeu.Text = "New"
        '
        'btnAspaLoeschen
        '
        Me.btnAspaLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAspaLoeschen.Location = New System.Drawing.Point(184, 208)
        Me.btnAspaLoeschen.Name = "btnAspaLoeschen"
        Me.btnAspaLoeschen.Size = New System.Drawing.Size(75, 23)
        Me.btnAspaLoeschen.TabIndex = 2
        Me.btnAspaLoeschen.Text = "Delete"
        '
        'pagAngebot
        '
        Me.pagAngebot.Controls.Add(Me.btnAngeBearbeiten)
        Me.pagAngebot.Controls.Add(Me.grdAngebot)
        Me.pagAngebot.Location = New System.Drawing.Point(4, 22)
        Me.pagAngebot.Name = "pagAngebot"
        Me.pagAngebot.Size = New System.Drawing.Size(708, 238)
        Me.pagAngebot.TabIndex = 4
        Me.pagAngebot.Text = "Quotes/Forecasts"
        '
        'btnAngeBearbeiten
        '
        Me.btnAngeBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAngeBearbeiten.Location = New System.Drawing.Point(8, 208)
        Me.btnAngeBearbeiten.Name = "btnAngeBearbeiten"
        Me.btnAngeBearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnAngeBearbeiten.TabIndex = 1
        Me.btnAngeBearbeiten.Text = "Edit"
        '
        'grdAngebot
        '
        Me.grdAngebot.CaptionVisible = False
        Me.grdAngebot.DataMember = ""
        Me.grdAngebot.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdAngebot.Location = New System.Drawing.Point(8, 8)
        Me.grdAngebot.Name = "grdAngebot"
        Me.grdAngebot.ReadOnly = True
        Me.grdAngebot.Size = New System.Drawing.Size(672, 192)
        Me.grdAngebot.TabIndex = 3
        '
        'pagRechnung
        '
        Me.pagRechnung.Controls.Add(Me.btnRechBearbeiten)
        Me.pagRechnung.Controls.Add(Me.grdReGuMa)
        Me.pagRechnung.Location = New System.Drawing.Point(4, 22)
        Me.pagRechnung.Name = "pagRechnung"
        Me.pagRechnung.Size = New System.Drawing.Size(708, 238)
        Me.pagRechnung.TabIndex = 5
        Me.pagRechnung.Text = "Invoices"
        '
        'btnRechBearbeiten
        '
        Me.btnRechBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRechBearbeiten.Location = New System.Drawing.Point(8, 208)
        Me.btnRechBearbeiten.Name = "btnRechBearbeiten"
        Me.btnRechBearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnRechBearbeiten.TabIndex = 1
        Me.btnRechBearbeiten.Text = "Edit"
        '
        'grdReGuMa
        '
        Me.grdReGuMa.CaptionVisible = False
        Me.grdReGuMa.DataMember = ""
        Me.grdReGuMa.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdReGuMa.Location = New System.Drawing.Point(8, 8)
        Me.grdReGuMa.Name = "grdReGuMa"
        Me.grdReGuMa.ReadOnly = True
        Me.grdReGuMa.Size = New System.Drawing.Size(672, 192)
        Me.grdReGuMa.TabIndex = 3
        '
        'pagDokument
        '
        Me.pagDokument.Controls.Add(Me.btnDokuBearbeiten)
        Me.pagDokument.Controls.Add(Me.btnDokuLoeschen)
        Me.pagDokument.Controls.Add(Me.grdDokument)
        Me.pagDokument.Controls.Add(Me.btnDokuNeu)
        Me.pagDokument.Location = New System.Drawing.Point(4, 22)
        Me.pagDokument.Name = "pagDokument"
        Me.pagDokument.Size = New System.Drawing.Size(708, 238)
        Me.pagDokument.TabIndex = 6
        Me.pagDokument.Text = "Documents"
        '
        'btnDokuBearbeiten
        '
        Me.btnDokuBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDokuBearbeiten.Location = New System.Drawing.Point(96, 208)
        Me.btnDokuBearbeiten.Name = "btnDokuBearbeiten"
        Me.btnDokuBearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnDokuBearbeiten.TabIndex = 4
        Me.btnDokuBearbeiten.Text = "Edit"
        '
        'btnDokuLoeschen
        '
        Me.btnDokuLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDokuLoeschen.Location = New System.Drawing.Point(184, 208)
        Me.btnDokuLoeschen.Name = "btnDokuLoeschen"
        Me.btnDokuLoeschen.Size = New System.Drawing.Size(75, 23)
        Me.btnDokuLoeschen.TabIndex = 5
        Me.btnDokuLoeschen.Text = "Delete"
        '
        'grdDokument
        '
        Me.grdDokument.CaptionVisible = False
        Me.grdDokument.DataMember = ""
        Me.grdDokument.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDokument.Location = New System.Drawing.Point(8, 8)
        Me.grdDokument.Name = "grdDokument"
        Me.grdDokument.ReadOnly = True
        Me.grdDokument.Size = New System.Drawing.Size(672, 192)
        Me.grdDokument.TabIndex = 3
        '
        'btnDokuNeu
        '
        Me.btnDokuNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDokuNeu.Location = New System.Drawing.Point(8, 208)
        Me.btnDokuNeu.Name = "btnDokuNeu"
        Me.btnDokuNeu.Size = New System.Drawing.Size(75, 23)
        Me.btnDokuNeu.TabIndex = 0
        Me.btnDokuNeu.Text = "New"
        '
        'tabKunde
        '
        Me.tabKunde.Controls.Add(Me.pagNotiz)
        Me.tabKunde.Controls.Add(Me.pagRechnung)
        Me.tabKunde.Controls.Add(Me.pagDelivery)
        Me.tabKunde.Controls.Add(Me.pagDokument)
        Me.tabKunde.Controls.Add(Me.pagAngebot)
        Me.tabKunde.Controls.Add(Me.pagAspa)
        Me.tabKunde.Controls.Add(Me.pagProjekt)
        Me.tabKunde.Controls.Add(Me.pagMachine)
        Me.tabKunde.Controls.Add(Me.pagCredit)
        Me.tabKunde.Controls.Add(Me.pagSync)
        Me.tabKunde.Controls.Add(Me.pagSamp)
        Me.tabKunde.ItemSize = New System.Drawing.Size(48, 18)
        Me.tabKunde.Location = New System.Drawing.Point(8, 359)
        Me.tabKunde.Multiline = True
        Me.tabKunde.Name = "tabKunde"
        Me.tabKunde.SelectedIndex = 0
        Me.tabKunde.Size = New System.Drawing.Size(716, 264)
        Me.tabKunde.TabIndex = 1
        '
        'pagDelivery
        '
        Me.pagDelivery.Controls.Add(Me.btnDelivEdit)
        Me.pagDelivery.Controls.Add(Me.grdDelivery)
        Me.pagDelivery.Location = New System.Drawing.Point(4, 22)
        Me.pagDelivery.Name = "pagDelivery"
        Me.pagDelivery.Size = New System.Drawing.Size(708, 238)
        Me.pagDelivery.TabIndex = 9
        Me.pagDelivery.Text = "Deliverys"
        '
        'btnDelivEdit
        '
        Me.btnDelivEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelivEdit.Location = New System.Drawing.Point(8, 208)
        Me.btnDelivEdit.Name = "btnDelivEdit"
        Me.btnDelivEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnDelivEdit.TabIndex = 9
        Me.btnDelivEdit.Text = "Edit"
        '
        'grdDelivery
        '
        Me.grdDelivery.CaptionVisible = False
        Me.grdDelivery.DataMember = ""
        Me.grdDelivery.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDelivery.Location = New System.Drawing.Point(8, 8)
        Me.grdDelivery.Name = "grdDelivery"
        Me.grdDelivery.ReadOnly = True
        Me.grdDelivery.Size = New System.Drawing.Size(672, 192)
        Me.grdDelivery.TabIndex = 8
        '
        'pagProjekt
        '
        Me.pagProjekt.Controls.Add(Me.btnProjektBearb)
        Me.pagProjekt.Controls.Add(Me.grdProjekt)
        Me.pagProjekt.Controls.Add(Me.btnProjektNeu)
        Me.pagProjekt.Controls.Add(Me.btnProjektDel)
        Me.pagProjekt.Location = New System.Drawing.Point(4, 22)
        Me.pagProjekt.Name = "pagProjekt"
        Me.pagProjekt.Size = New System.Drawing.Size(708, 238)
        Me.pagProjekt.TabIndex = 7
        Me.pagProjekt.Text = "Projects"
        '
        'btnProjektBearb
        '
        Me.btnProjektBearb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnProjektBearb.Location = New System.Drawing.Point(96, 208)
        Me.btnProjektBearb.Name = "btnProjektBearb"
        Me.btnProjektBearb.Size = New System.Drawing.Size(75, 23)
        Me.btnProjektBearb.TabIndex = 5
        Me.btnProjektBearb.Text = "Edit"
        '
        'grdProjekt
        '
        Me.grdProjekt.CaptionVisible = False
        Me.grdProjekt.DataMember = ""
        Me.grdProjekt.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdProjekt.Location = New System.Drawing.Point(8, 8)
        Me.grdProjekt.Name = "grdProjekt"
        Me.grdProjekt.ReadOnly = True
        Me.grdProjekt.Size = New System.Drawing.Size(672, 192)
        Me.grdProjekt.TabIndex = 7
        '
        'btnProjektNeu
        '
        Me.btnProjektNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnProjektNeu.Location = New System.Drawing.Point(8, 208)
        Me.btnProjektNeu.Name = "btnProjektNeu"
        Me.btnProjektNeu.Size = New System.Drawing.Size(75, 23)
        Me.btnProjektNeu.TabIndex = 4
        Me.btnProjektNeu.Text = "New"
        '
        'btnProjektDel
        '
        Me.btnProjektDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnProjektDel.Location = New System.Drawing.Point(184, 208)
        Me.btnProjektDel.Name = "btnProjektDel"
        Me.btnProjektDel.Size = New System.Drawing.Size(75, 23)
        Me.btnProjektDel.TabIndex = 6
        Me.btnProjektDel.Text = "Delete"
        '
        'pagMachine
        '
        Me.pagMachine.Controls.Add(Me.btnMachBearbeiten)
        Me.pagMachine.Controls.Add(Me.grdMach)
        Me.pagMachine.Location = New System.Drawing.Point(4, 22)
        Me.pagMachine.Name = "pagMachine"
        Me.pagMachine.Size = New System.Drawing.Size(708, 238)
        Me.pagMachine.TabIndex = 8
        Me.pagMachine.Text = "Machine"
        '
        'btnMachBearbeiten
        '
        Me.btnMachBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMachBearbeiten.Location = New System.Drawing.Point(8, 208)
        Me.btnMachBearbeiten.Name = "btnMachBearbeiten"
        Me.btnMachBearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnMachBearbeiten.TabIndex = 8
        Me.btnMachBearbeiten.Text = "Edit"
        '
        'grdMach
        '
        Me.grdMach.CaptionVisible = False
        Me.grdMach.DataMember = ""
        Me.grdMach.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdMach.Location = New System.Drawing.Point(8, 8)
        Me.grdMach.Name = "grdMach"
        Me.grdMach.ReadOnly = True
        Me.grdMach.Size = New System.Drawing.Size(672, 192)
        Me.grdMach.TabIndex = 7
        '
        'pagCredit
        '
        Me.pagCredit.Controls.Add(Me.btnCreditEdit)
        Me.pagCredit.Controls.Add(Me.grdCredit)
        Me.pagCredit.Location = New System.Drawing.Point(4, 22)
        Me.pagCredit.Name = "pagCredit"
        Me.pagCredit.Size = New System.Drawing.Size(708, 238)
        Me.pagCredit.TabIndex = 10
        Me.pagCredit.Text = "Credit"
        '
        'btnCreditEdit
        '
        Me.btnCreditEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCreditEdit.Location = New System.Drawing.Point(8, 208)
        Me.btnCreditEdit.Name = "btnCreditEdit"
        Me.btnCreditEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnCreditEdit.TabIndex = 11
        Me.btnCreditEdit.Text = "Edit"
        '
        'grdCredit
        '
        Me.grdCredit.CaptionVisible = False
        Me.grdCredit.DataMember = ""
        Me.grdCredit.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdCredit.Location = New System.Drawing.Point(8, 8)
        Me.grdCredit.Name = "grdCredit"
        Me.grdCredit.ReadOnly = True
        Me.grdCredit.Size = New System.Drawing.Size(672, 192)
        Me.grdCredit.TabIndex = 10
        '
        'pagSync
        '
        Me.pagSync.Controls.Add(Me.btnAddKenz6)
        Me.pagSync.Controls.Add(Me.btnDelKenz6)
        Me.pagSync.Controls.Add(Me.lblKen6)
        Me.pagSync.Controls.Add(Me.lstKen6)
        Me.pagSync.Location = New System.Drawing.Point(4, 22)
        Me.pagSync.Name = "pagSync"
        Me.pagSync.Padding = New System.Windows.Forms.Padding(3)
        Me.pagSync.Size = New System.Drawing.Size(708, 238)
        Me.pagSync.TabIndex = 11
        Me.pagSync.Text = "Sync"
        Me.pagSync.UseVisualStyleBackColor = True
        '
        'btnAddKenz6
        '
        Me.btnAddKenz6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAddKenz6.Location = New System.Drawing.Point(236, 35)
        Me.btnAddKenz6.Name = "btnAddKenz6"
        Me.btnAddKenz6.Size = New System.Drawing.Size(24, 23)
        Me.btnAddKenz6.TabIndex = 113
        Me.btnAddKenz6.Text = "+"
        '
        'btnDelKenz6
        '
        Me.btnDelKenz6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelKenz6.Location = New System.Drawing.Point(236, 75)
        Me.btnDelKenz6.Name = "btnDelKenz6"
        Me.btnDelKenz6.Size = New System.Drawing.Size(24, 23)
        Me.btnDelKenz6.TabIndex = 114
        Me.btnDelKenz6.Text = "-"
        '
        'lblKen6
        '
        Me.lblKen6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen6.Location = New System.Drawing.Point(12, 11)
        Me.lblKen6.Name = "lblKen6"
        Me.lblKen6.Size = New System.Drawing.Size(88, 16)
        Me.lblKen6.TabIndex = 115
        Me.lblKen6.Text = "Ken6"
        '
        'lstKen6
        '
        Me.lstKen6.Location = New System.Drawing.Point(12, 27)
        Me.lstKen6.Name = "lstKen6"
        Me.lstKen6.Size = New System.Drawing.Size(208, 95)
        Me.lstKen6.TabIndex = 112
        '
        'pagSamp
        '
        Me.pagSamp.Controls.Add(Me.btnEditSamples)
        Me.pagSamp.Controls.Add(Me.grdSamples)
        Me.pagSamp.Location = New System.Drawing.Point(4, 22)
        Me.pagSamp.Name = "pagSamp"
        Me.pagSamp.Size = New System.Drawing.Size(708, 238)
        Me.pagSamp.TabIndex = 12
        Me.pagSamp.Text = "Samples"
        Me.pagSamp.UseVisualStyleBackColor = True
        '
        'btnEditSamples
        '
        Me.btnEditSamples.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEditSamples.Location = New System.Drawing.Point(8, 208)
        Me.btnEditSamples.Name = "btnEditSamples"
        Me.btnEditSamples.Size = New System.Drawing.Size(75, 23)
        Me.btnEditSamples.TabIndex = 13
        Me.btnEditSamples.Text = "Edit"
        '
        'grdSamples
        '
        Me.grdSamples.CaptionVisible = False
        Me.grdSamples.DataMember = ""
        Me.grdSamples.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdSamples.Location = New System.Drawing.Point(8, 8)
        Me.grdSamples.Name = "grdSamples"
        Me.grdSamples.ReadOnly = True
        Me.grdSamples.Size = New System.Drawing.Size(672, 192)
        Me.grdSamples.TabIndex = 12
        '
        'chkKummuliert
        '
        Me.chkKummuliert.Checked = True
        Me.chkKummuliert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKummuliert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkKummuliert.Location = New System.Drawing.Point(792, 8)
        Me.chkKummuliert.Name = "chkKummuliert"
        Me.chkKummuliert.Size = New System.Drawing.Size(88, 16)
        Me.chkKummuliert.TabIndex = 6
        Me.chkKummuliert.Text = "Accumulated"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.pagAdre)
        Me.TabControl1.Controls.Add(Me.pagAdreExt)
        Me.TabControl1.Location = New System.Drawing.Point(8, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(716, 360)
        Me.TabControl1.TabIndex = 7
        '
        'pagAdre
        '
        Me.pagAdre.Controls.Add(Me.chkXRechnung)
        Me.pagAdre.Controls.Add(Me.cboLand)
        Me.pagAdre.Controls.Add(Me.txtAdreDesc)
        Me.pagAdre.Controls.Add(Me.Label20)
        Me.pagAdre.Controls.Add(Me.cboKe11)
        Me.pagAdre.Controls.Add(Me.lblKen11)
        Me.pagAdre.Controls.Add(Me.cboKe10)
        Me.pagAdre.Controls.Add(Me.lblKen10)
        Me.pagAdre.Controls.Add(Me.btnImpZA)
        Me.pagAdre.Controls.Add(Me.btnDialMob)
        Me.pagAdre.Controls.Add(Me.btnDialTel2)
        Me.pagAdre.Controls.Add(Me.btnDialTel)
        Me.pagAdre.Controls.Add(Me.btnBrief)
        Me.pagAdre.Controls.Add(Me.chkInaktiv)
        Me.pagAdre.Controls.Add(Me.chkInfoMail)
        Me.pagAdre.Controls.Add(Me.txtKunden_n)
        Me.pagAdre.Controls.Add(Me.Label16)
        Me.pagAdre.Controls.Add(Me.txtInfo)
        Me.pagAdre.Controls.Add(Me.Label24)
        Me.pagAdre.Controls.Add(Me.btnWeb)
        Me.pagAdre.Controls.Add(Me.btnEmail)
        Me.pagAdre.Controls.Add(Me.btnKopAdre)
        Me.pagAdre.Controls.Add(Me.txtTitel)
        Me.pagAdre.Controls.Add(Me.Label19)
        Me.pagAdre.Controls.Add(Me.txtInternet)
        Me.pagAdre.Controls.Add(Me.Label7)
        Me.pagAdre.Controls.Add(Me.txtEmail)
        Me.pagAdre.Controls.Add(Me.Label8)
        Me.pagAdre.Controls.Add(Me.txtFunktion)
        Me.pagAdre.Controls.Add(Me.Label13)
        Me.pagAdre.Controls.Add(Me.txtAbteilung)
        Me.pagAdre.Controls.Add(Me.Label14)
        Me.pagAdre.Controls.Add(Me.txtMobiltelefon)
        Me.pagAdre.Controls.Add(Me.Label12)
        Me.pagAdre.Controls.Add(Me.txtGebDat_d)
        Me.pagAdre.Controls.Add(Me.Label10)
        Me.pagAdre.Controls.Add(Me.txtName2)
        Me.pagAdre.Controls.Add(Me.Label4)
        Me.pagAdre.Controls.Add(Me.cboAnre)
        Me.pagAdre.Controls.Add(Me.Label15)
        Me.pagAdre.Controls.Add(Me.Label21)
        Me.pagAdre.Controls.Add(Me.txtVorname)
        Me.pagAdre.Controls.Add(Me.Label18)
        Me.pagAdre.Controls.Add(Me.txtOrt)
        Me.pagAdre.Controls.Add(Me.txtStrasse)
        Me.pagAdre.Controls.Add(Me.txtPLZ)
        Me.pagAdre.Controls.Add(Me.txtTelefon)
        Me.pagAdre.Controls.Add(Me.txtTelefon2)
        Me.pagAdre.Controls.Add(Me.txtFax)
        Me.pagAdre.Controls.Add(Me.txtName)
        Me.pagAdre.Controls.Add(Me.Label9)
        Me.pagAdre.Controls.Add(Me.Label6)
        Me.pagAdre.Controls.Add(Me.Label5)
        Me.pagAdre.Controls.Add(Me.Label3)
        Me.pagAdre.Controls.Add(Me.Label2)
        Me.pagAdre.Controls.Add(Me.Label1)
        Me.pagAdre.Location = New System.Drawing.Point(4, 22)
        Me.pagAdre.Name = "pagAdre"
        Me.pagAdre.Size = New System.Drawing.Size(708, 334)
        Me.pagAdre.TabIndex = 0
        Me.pagAdre.Text = "Adress"
        '
        'chkXRechnung
        '
        Me.chkXRechnung.AutoSize = True
        Me.chkXRechnung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkXRechnung.Location = New System.Drawing.Point(576, 306)
        Me.chkXRechnung.Name = "chkXRechnung"
        Me.chkXRechnung.Size = New System.Drawing.Size(86, 17)
        Me.chkXRechnung.TabIndex = 200
        Me.chkXRechnung.Text = "X-Rechnung"
        '
        'cboLand
        '
        Me.cboLand.Location = New System.Drawing.Point(432, 128)
        Me.cboLand.Name = "cboLand"
        Me.cboLand.Size = New System.Drawing.Size(248, 21)
        Me.cboLand.TabIndex = 199
        '
        'txtAdreDesc
        '
        Me.txtAdreDesc.Location = New System.Drawing.Point(432, 248)
        Me.txtAdreDesc.MaxLength = 20
        Me.txtAdreDesc.Name = "txtAdreDesc"
        Me.txtAdreDesc.Size = New System.Drawing.Size(248, 20)
        Me.txtAdreDesc.TabIndex = 197
        '
        'Label20
        '
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(352, 248)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.TabIndex = 198
        Me.Label20.Text = "Adress Desc"
        '
        'cboKe11
        '
        Me.cboKe11.ItemHeight = 13
        Me.cboKe11.Location = New System.Drawing.Point(432, 304)
        Me.cboKe11.Name = "cboKe11"
        Me.cboKe11.Size = New System.Drawing.Size(136, 21)
        Me.cboKe11.TabIndex = 195
        '
        'lblKen11
        '
        Me.lblKen11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen11.Location = New System.Drawing.Point(352, 304)
        Me.lblKen11.Name = "lblKen11"
        Me.lblKen11.Size = New System.Drawing.Size(64, 21)
        Me.lblKen11.TabIndex = 196
        Me.lblKen11.Text = "Trade"
        '
        'cboKe10
        '
        Me.cboKe10.ItemHeight = 13
        Me.cboKe10.Location = New System.Drawing.Point(432, 280)
        Me.cboKe10.Name = "cboKe10"
        Me.cboKe10.Size = New System.Drawing.Size(136, 21)
        Me.cboKe10.TabIndex = 193
        '
        'lblKen10
        '
        Me.lblKen10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen10.Location = New System.Drawing.Point(352, 280)
        Me.lblKen10.Name = "lblKen10"
        Me.lblKen10.Size = New System.Drawing.Size(64, 21)
        Me.lblKen10.TabIndex = 194
        Me.lblKen10.Text = "Category"
        '
        'btnImpZA
        '
        Me.btnImpZA.Image = CType(resources.GetObject("btnImpZA.Image"), System.Drawing.Image)
        Me.btnImpZA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnImpZA.Location = New System.Drawing.Point(56, 254)
        Me.btnImpZA.Name = "btnImpZA"
        Me.btnImpZA.Size = New System.Drawing.Size(24, 23)
        Me.btnImpZA.TabIndex = 190
        '
        'btnDialMob
        '
        Me.btnDialMob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDialMob.Image = CType(resources.GetObject("btnDialMob.Image"), System.Drawing.Image)
        Me.btnDialMob.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDialMob.Location = New System.Drawing.Point(402, 174)
        Me.btnDialMob.Name = "btnDialMob"
        Me.btnDialMob.Size = New System.Drawing.Size(24, 23)
        Me.btnDialMob.TabIndex = 189
        Me.btnDialMob.Text = "..."
        '
        'btnDialTel2
        '
        Me.btnDialTel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDialTel2.Image = CType(resources.GetObject("btnDialTel2.Image"), System.Drawing.Image)
        Me.btnDialTel2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDialTel2.Location = New System.Drawing.Point(57, 174)
        Me.btnDialTel2.Name = "btnDialTel2"
        Me.btnDialTel2.Size = New System.Drawing.Size(24, 23)
        Me.btnDialTel2.TabIndex = 188
        Me.btnDialTel2.Text = "..."
        '
        'btnDialTel
        '
        Me.btnDialTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDialTel.Image = CType(resources.GetObject("btnDialTel.Image"), System.Drawing.Image)
        Me.btnDialTel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDialTel.Location = New System.Drawing.Point(57, 150)
        Me.btnDialTel.Name = "btnDialTel"
        Me.btnDialTel.Size = New System.Drawing.Size(24, 23)
        Me.btnDialTel.TabIndex = 187
        Me.btnDialTel.Text = "..."
        '
        'btnBrief
        '
        Me.btnBrief.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnBrief.Image = CType(resources.GetObject("btnBrief.Image"), System.Drawing.Image)
        Me.btnBrief.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBrief.Location = New System.Drawing.Point(57, 54)
        Me.btnBrief.Name = "btnBrief"
        Me.btnBrief.Size = New System.Drawing.Size(24, 23)
        Me.btnBrief.TabIndex = 186
        '
        'chkInaktiv
        '
        Me.chkInaktiv.AutoSize = True
        Me.chkInaktiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInaktiv.Location = New System.Drawing.Point(640, 279)
        Me.chkInaktiv.Name = "chkInaktiv"
        Me.chkInaktiv.Size = New System.Drawing.Size(64, 17)
        Me.chkInaktiv.TabIndex = 163
        Me.chkInaktiv.Text = "Inactive"
        '
        'chkInfoMail
        '
        Me.chkInfoMail.AutoSize = True
        Me.chkInfoMail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInfoMail.Location = New System.Drawing.Point(576, 280)
        Me.chkInfoMail.Name = "chkInfoMail"
        Me.chkInfoMail.Size = New System.Drawing.Size(66, 17)
        Me.chkInfoMail.TabIndex = 162
        Me.chkInfoMail.Text = "Info Mail"
        '
        'txtKunden_n
        '
        Me.txtKunden_n.Location = New System.Drawing.Point(432, 224)
        Me.txtKunden_n.MaxLength = 20
        Me.txtKunden_n.Name = "txtKunden_n"
        Me.txtKunden_n.Size = New System.Drawing.Size(248, 20)
        Me.txtKunden_n.TabIndex = 161
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(352, 224)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 16)
        Me.Label16.TabIndex = 185
        Me.Label16.Text = "Customer No."
        '
        'txtInfo
        '
        Me.txtInfo.AcceptsReturn = True
        Me.txtInfo.Location = New System.Drawing.Point(89, 223)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfo.Size = New System.Drawing.Size(248, 103)
        Me.txtInfo.TabIndex = 160
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(9, 231)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 184
        Me.Label24.Text = "Info"
        '
        'btnWeb
        '
        Me.btnWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnWeb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWeb.Location = New System.Drawing.Point(402, 199)
        Me.btnWeb.Name = "btnWeb"
        Me.btnWeb.Size = New System.Drawing.Size(24, 23)
        Me.btnWeb.TabIndex = 166
        Me.btnWeb.Text = "..."
        '
        'btnEmail
        '
        Me.btnEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEmail.Location = New System.Drawing.Point(57, 199)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(24, 23)
        Me.btnEmail.TabIndex = 165
        Me.btnEmail.Text = "..."
        '
        'btnKopAdre
        '
        Me.btnKopAdre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnKopAdre.Location = New System.Drawing.Point(434, 102)
        Me.btnKopAdre.Name = "btnKopAdre"
        Me.btnKopAdre.Size = New System.Drawing.Size(192, 23)
        Me.btnKopAdre.TabIndex = 164
        Me.btnKopAdre.Text = "Use address of company"
        '
        'txtTitel
        '
        Me.txtTitel.Location = New System.Drawing.Point(433, 9)
        Me.txtTitel.MaxLength = 40
        Me.txtTitel.Name = "txtTitel"
        Me.txtTitel.Size = New System.Drawing.Size(248, 20)
        Me.txtTitel.TabIndex = 143
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(352, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 16)
        Me.Label19.TabIndex = 183
        Me.Label19.Text = "Title"
        '
        'txtInternet
        '
        Me.txtInternet.Location = New System.Drawing.Point(433, 199)
        Me.txtInternet.MaxLength = 250
        Me.txtInternet.Name = "txtInternet"
        Me.txtInternet.Size = New System.Drawing.Size(248, 20)
        Me.txtInternet.TabIndex = 159
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(352, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 12)
        Me.Label7.TabIndex = 182
        Me.Label7.Text = "Website"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(89, 199)
        Me.txtEmail.MaxLength = 60
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(248, 20)
        Me.txtEmail.TabIndex = 158
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(9, 199)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 181
        Me.Label8.Text = "Email"
        '
        'txtFunktion
        '
        Me.txtFunktion.Location = New System.Drawing.Point(433, 79)
        Me.txtFunktion.MaxLength = 40
        Me.txtFunktion.Name = "txtFunktion"
        Me.txtFunktion.Size = New System.Drawing.Size(248, 20)
        Me.txtFunktion.TabIndex = 149
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(352, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 12)
        Me.Label13.TabIndex = 180
        Me.Label13.Text = "Position"
        '
        'txtAbteilung
        '
        Me.txtAbteilung.Location = New System.Drawing.Point(89, 79)
        Me.txtAbteilung.MaxLength = 40
        Me.txtAbteilung.Name = "txtAbteilung"
        Me.txtAbteilung.Size = New System.Drawing.Size(248, 20)
        Me.txtAbteilung.TabIndex = 148
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(9, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 179
        Me.Label14.Text = "Department"
        '
        'txtMobiltelefon
        '
        Me.txtMobiltelefon.Location = New System.Drawing.Point(433, 175)
        Me.txtMobiltelefon.MaxLength = 40
        Me.txtMobiltelefon.Name = "txtMobiltelefon"
        Me.txtMobiltelefon.Size = New System.Drawing.Size(248, 20)
        Me.txtMobiltelefon.TabIndex = 157
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(352, 175)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 12)
        Me.Label12.TabIndex = 178
        Me.Label12.Text = "Mobile"
        '
        'txtGebDat_d
        '
        Me.txtGebDat_d.Location = New System.Drawing.Point(433, 57)
        Me.txtGebDat_d.MaxLength = 10
        Me.txtGebDat_d.Name = "txtGebDat_d"
        Me.txtGebDat_d.Size = New System.Drawing.Size(248, 20)
        Me.txtGebDat_d.TabIndex = 147
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(352, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 177
        Me.Label10.Text = "Birthday"
        '
        'txtName2
        '
        Me.txtName2.Location = New System.Drawing.Point(89, 57)
        Me.txtName2.MaxLength = 60
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(248, 20)
        Me.txtName2.TabIndex = 146
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 176
        Me.Label4.Text = "Comp 2"
        '
        'cboAnre
        '
        Me.cboAnre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnre.ItemHeight = 13
        Me.cboAnre.Location = New System.Drawing.Point(89, 9)
        Me.cboAnre.Name = "cboAnre"
        Me.cboAnre.Size = New System.Drawing.Size(248, 21)
        Me.cboAnre.TabIndex = 142
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(8, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 21)
        Me.Label15.TabIndex = 175
        Me.Label15.Text = "Form of add"
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(352, 127)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 12)
        Me.Label21.TabIndex = 174
        Me.Label21.Text = "Country"
        '
        'txtVorname
        '
        Me.txtVorname.Location = New System.Drawing.Point(433, 33)
        Me.txtVorname.MaxLength = 40
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Size = New System.Drawing.Size(248, 20)
        Me.txtVorname.TabIndex = 145
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(352, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 173
        Me.Label18.Text = "First name"
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(169, 127)
        Me.txtOrt.MaxLength = 40
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(168, 20)
        Me.txtOrt.TabIndex = 152
        '
        'txtStrasse
        '
        Me.txtStrasse.Location = New System.Drawing.Point(89, 103)
        Me.txtStrasse.MaxLength = 40
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.Size = New System.Drawing.Size(248, 20)
        Me.txtStrasse.TabIndex = 150
        '
        'txtPLZ
        '
        Me.txtPLZ.Location = New System.Drawing.Point(89, 127)
        Me.txtPLZ.MaxLength = 10
        Me.txtPLZ.Name = "txtPLZ"
        Me.txtPLZ.Size = New System.Drawing.Size(72, 20)
        Me.txtPLZ.TabIndex = 151
        '
        'txtTelefon
        '
        Me.txtTelefon.Location = New System.Drawing.Point(89, 151)
        Me.txtTelefon.MaxLength = 40
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(248, 20)
        Me.txtTelefon.TabIndex = 154
        '
        'txtTelefon2
        '
        Me.txtTelefon2.Location = New System.Drawing.Point(89, 175)
        Me.txtTelefon2.MaxLength = 40
        Me.txtTelefon2.Name = "txtTelefon2"
        Me.txtTelefon2.Size = New System.Drawing.Size(248, 20)
        Me.txtTelefon2.TabIndex = 156
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(433, 151)
        Me.txtFax.MaxLength = 40
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(248, 20)
        Me.txtFax.TabIndex = 155
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(89, 33)
        Me.txtName.MaxLength = 60
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(248, 20)
        Me.txtName.TabIndex = 144
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(352, 151)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 12)
        Me.Label9.TabIndex = 172
        Me.Label9.Text = "Telefax"
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(9, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 12)
        Me.Label6.TabIndex = 171
        Me.Label6.Text = "Street"
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(9, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 16)
        Me.Label5.TabIndex = 170
        Me.Label5.Text = "Zip code/City"
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(9, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 12)
        Me.Label3.TabIndex = 169
        Me.Label3.Text = "Tel"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "Tel 2"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "Name/Comp"
        '
        'pagAdreExt
        '
        Me.pagAdreExt.Controls.Add(Me.Label22)
        Me.pagAdreExt.Controls.Add(Me.grdLog)
        Me.pagAdreExt.Controls.Add(Me.btnCopyAdreSpec)
        Me.pagAdreExt.Controls.Add(Me.txtAdreText)
        Me.pagAdreExt.Controls.Add(Me.Label17)
        Me.pagAdreExt.Controls.Add(Me.txtCreate_d)
        Me.pagAdreExt.Controls.Add(Me.Label11)
        Me.pagAdreExt.Location = New System.Drawing.Point(4, 22)
        Me.pagAdreExt.Name = "pagAdreExt"
        Me.pagAdreExt.Size = New System.Drawing.Size(708, 334)
        Me.pagAdreExt.TabIndex = 1
        Me.pagAdreExt.Text = "Adress Ext (-)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(352, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(132, 13)
        Me.Label22.TabIndex = 199
        Me.Label22.Text = "Logging für diese Adresse:"
        '
        'grdLog
        '
        Me.grdLog.CaptionVisible = False
        Me.grdLog.DataMember = ""
        Me.grdLog.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdLog.Location = New System.Drawing.Point(355, 40)
        Me.grdLog.Name = "grdLog"
        Me.grdLog.ReadOnly = True
        Me.grdLog.Size = New System.Drawing.Size(321, 192)
        Me.grdLog.TabIndex = 198
        '
        'btnCopyAdreSpec
        '
        Me.btnCopyAdreSpec.Location = New System.Drawing.Point(88, 8)
        Me.btnCopyAdreSpec.Name = "btnCopyAdreSpec"
        Me.btnCopyAdreSpec.Size = New System.Drawing.Size(248, 24)
        Me.btnCopyAdreSpec.TabIndex = 197
        Me.btnCopyAdreSpec.Text = "Insert standard Adress Info"
        '
        'txtAdreText
        '
        Me.txtAdreText.AcceptsReturn = True
        Me.txtAdreText.Location = New System.Drawing.Point(88, 40)
        Me.txtAdreText.Multiline = True
        Me.txtAdreText.Name = "txtAdreText"
        Me.txtAdreText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAdreText.Size = New System.Drawing.Size(248, 128)
        Me.txtAdreText.TabIndex = 195
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(8, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 32)
        Me.Label17.TabIndex = 196
        Me.Label17.Text = "Special Adress"
        '
        'txtCreate_d
        '
        Me.txtCreate_d.BackColor = System.Drawing.SystemColors.Control
        Me.txtCreate_d.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCreate_d.Enabled = False
        Me.txtCreate_d.Location = New System.Drawing.Point(432, 312)
        Me.txtCreate_d.MaxLength = 20
        Me.txtCreate_d.Name = "txtCreate_d"
        Me.txtCreate_d.Size = New System.Drawing.Size(248, 13)
        Me.txtCreate_d.TabIndex = 193
        '
        'Label11
        '
        Me.Label11.Enabled = False
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(352, 312)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 194
        Me.Label11.Text = "Created"
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(594, 222)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 16)
        Me.Label30.TabIndex = 150
        Me.Label30.Text = "Turnover/ year"
        Me.Label30.Visible = False
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(378, 222)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 16)
        Me.Label29.TabIndex = 149
        Me.Label29.Text = "No of employees"
        Me.Label29.Visible = False
        '
        'Label23
        '
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(162, 254)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 16)
        Me.Label23.TabIndex = 148
        Me.Label23.Text = "Contract"
        Me.Label23.Visible = False
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(162, 222)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(112, 16)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "Daily/ hourly rate"
        Me.Label26.Visible = False
        '
        'btnPrintCust
        '
        Me.btnPrintCust.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrintCust.Location = New System.Drawing.Point(448, 632)
        Me.btnPrintCust.Name = "btnPrintCust"
        Me.btnPrintCust.Size = New System.Drawing.Size(256, 23)
        Me.btnPrintCust.TabIndex = 151
        Me.btnPrintCust.Text = "Print Customer"
        '
        'frmKunde
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnPrintCust)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.chkKummuliert)
        Me.Controls.Add(Me.grpStammdaten)
        Me.Controls.Add(Me.tabKunde)
        Me.Controls.Add(Me.btnMoveUp)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label26)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKunde"
        Me.Text = "Customer"
        Me.grpStammdaten.ResumeLayout(False)
        Me.pagNotiz.ResumeLayout(False)
        CType(Me.grdNotiz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagAspa.ResumeLayout(False)
        CType(Me.grdAspa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagAngebot.ResumeLayout(False)
        CType(Me.grdAngebot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagRechnung.ResumeLayout(False)
        CType(Me.grdReGuMa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagDokument.ResumeLayout(False)
        CType(Me.grdDokument, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabKunde.ResumeLayout(False)
        Me.pagDelivery.ResumeLayout(False)
        CType(Me.grdDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagProjekt.ResumeLayout(False)
        CType(Me.grdProjekt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagMachine.ResumeLayout(False)
        CType(Me.grdMach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagCredit.ResumeLayout(False)
        CType(Me.grdCredit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagSync.ResumeLayout(False)
        Me.pagSamp.ResumeLayout(False)
        CType(Me.grdSamples, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.pagAdre.ResumeLayout(False)
        Me.pagAdre.PerformLayout()
        Me.pagAdreExt.ResumeLayout(False)
        Me.pagAdreExt.PerformLayout()
        CType(Me.grdLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
