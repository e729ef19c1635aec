<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKundeSuchen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnNeu = New System.Windows.Forms.Button
        Me.btnSchließen = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.grdKunde = New BriteVan.clsDatagrid(Me.components)
        Me.btnMailing = New System.Windows.Forms.Button
        Me.btnSerienbrief = New System.Windows.Forms.Button
        Me.lblTreffer = New System.Windows.Forms.Label
        Me.btnXLExp = New System.Windows.Forms.Button
        Me.tabSuchen = New System.Windows.Forms.TabControl
        Me.pagSuchen = New System.Windows.Forms.TabPage
        Me.lblKen6 = New System.Windows.Forms.Label
        Me.cboKen6 = New System.Windows.Forms.ComboBox
        Me.cboLand = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboKen11 = New System.Windows.Forms.ComboBox
        Me.lblKen11 = New System.Windows.Forms.Label
        Me.cboKen10 = New System.Windows.Forms.ComboBox
        Me.lblKen10 = New System.Windows.Forms.Label
        Me.cboMailing = New System.Windows.Forms.ComboBox
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtNotiz = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtKunden_n = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtOrt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPLZ = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtStrasse = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtVorname = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboAnre = New System.Windows.Forms.ComboBox
        Me.chkInaktiv = New System.Windows.Forms.CheckBox
        Me.chkInfomail = New System.Windows.Forms.CheckBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.lblKen2 = New System.Windows.Forms.Label
        Me.lblKen3 = New System.Windows.Forms.Label
        Me.lblKen4 = New System.Windows.Forms.Label
        Me.lblKen5 = New System.Windows.Forms.Label
        Me.lblKen1 = New System.Windows.Forms.Label
        Me.cboKen5 = New System.Windows.Forms.ComboBox
        Me.cboKen4 = New System.Windows.Forms.ComboBox
        Me.cboKen3 = New ELVIVEX.CheckedComboBox
        Me.cboKen2 = New System.Windows.Forms.ComboBox
        Me.cboKen1 = New System.Windows.Forms.ComboBox
        Me.txtKunde = New System.Windows.Forms.TextBox
        Me.btnSuchen = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.pagZuweisen = New System.Windows.Forms.TabPage
        Me.btnKenLöschen = New System.Windows.Forms.Button
        Me.chkSelektion = New System.Windows.Forms.CheckBox
        Me.lblKenSel = New System.Windows.Forms.Label
        Me.lblKenType = New System.Windows.Forms.Label
        Me.btnZuweisen = New System.Windows.Forms.Button
        Me.cboKenSel = New System.Windows.Forms.ComboBox
        Me.cboKenType = New System.Windows.Forms.ComboBox
        Me.pagAssignNote = New System.Windows.Forms.TabPage
        Me.btnAssignNote = New System.Windows.Forms.Button
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.txtWiedervorlage_d = New System.Windows.Forms.TextBox
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDatum_d = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.datWiedervorlage_d = New System.Windows.Forms.DateTimePicker
        CType(Me.grdKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSuchen.SuspendLayout()
        Me.pagSuchen.SuspendLayout()
        Me.pagZuweisen.SuspendLayout()
        Me.pagAssignNote.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(848, 448)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 2
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(848, 416)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 1
        Me.btnNeu.Text = "New customer"
        '
        'btnSchließen
        '
        Me.btnSchließen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchließen.Location = New System.Drawing.Point(848, 608)
        Me.btnSchließen.Name = "btnSchließen"
        Me.btnSchließen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchließen.TabIndex = 7
        Me.btnSchließen.Text = "Close"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(848, 480)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 3
        Me.btnLoeschen.Text = "Delete"
        '
        'grdKunde
        '
        Me.grdKunde.CaptionVisible = False
        Me.grdKunde.DataMember = ""
        Me.grdKunde.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdKunde.Location = New System.Drawing.Point(8, 192)
        Me.grdKunde.Name = "grdKunde"
        Me.grdKunde.ReadOnly = True
        Me.grdKunde.Size = New System.Drawing.Size(816, 448)
        Me.grdKunde.TabIndex = 14
        '
        'btnMailing
        '
        Me.btnMailing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMailing.Location = New System.Drawing.Point(848, 512)
        Me.btnMailing.Name = "btnMailing"
        Me.btnMailing.Size = New System.Drawing.Size(120, 23)
        Me.btnMailing.TabIndex = 4
        Me.btnMailing.Text = "Mailing"
        '
        'btnSerienbrief
        '
        Me.btnSerienbrief.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSerienbrief.Location = New System.Drawing.Point(848, 544)
        Me.btnSerienbrief.Name = "btnSerienbrief"
        Me.btnSerienbrief.Size = New System.Drawing.Size(120, 23)
        Me.btnSerienbrief.TabIndex = 5
        Me.btnSerienbrief.Text = "Serial letter"
        '
        'lblTreffer
        '
        Me.lblTreffer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTreffer.Location = New System.Drawing.Point(16, 640)
        Me.lblTreffer.Name = "lblTreffer"
        Me.lblTreffer.Size = New System.Drawing.Size(176, 23)
        Me.lblTreffer.TabIndex = 16
        Me.lblTreffer.Text = "Hits"
        '
        'btnXLExp
        '
        Me.btnXLExp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnXLExp.Location = New System.Drawing.Point(848, 576)
        Me.btnXLExp.Name = "btnXLExp"
        Me.btnXLExp.Size = New System.Drawing.Size(120, 23)
        Me.btnXLExp.TabIndex = 6
        Me.btnXLExp.Text = "XL E&xport"
        '
        'tabSuchen
        '
        Me.tabSuchen.Controls.Add(Me.pagSuchen)
        Me.tabSuchen.Controls.Add(Me.pagZuweisen)
        Me.tabSuchen.Controls.Add(Me.pagAssignNote)
        Me.tabSuchen.ItemSize = New System.Drawing.Size(49, 18)
        Me.tabSuchen.Location = New System.Drawing.Point(8, 8)
        Me.tabSuchen.Name = "tabSuchen"
        Me.tabSuchen.SelectedIndex = 0
        Me.tabSuchen.Size = New System.Drawing.Size(984, 184)
        Me.tabSuchen.TabIndex = 0
        '
        'pagSuchen
        '
        Me.pagSuchen.Controls.Add(Me.lblKen6)
        Me.pagSuchen.Controls.Add(Me.cboKen6)
        Me.pagSuchen.Controls.Add(Me.cboLand)
        Me.pagSuchen.Controls.Add(Me.Label21)
        Me.pagSuchen.Controls.Add(Me.cboKen11)
        Me.pagSuchen.Controls.Add(Me.lblKen11)
        Me.pagSuchen.Controls.Add(Me.cboKen10)
        Me.pagSuchen.Controls.Add(Me.lblKen10)
        Me.pagSuchen.Controls.Add(Me.cboMailing)
        Me.pagSuchen.Controls.Add(Me.txtInfo)
        Me.pagSuchen.Controls.Add(Me.Label11)
        Me.pagSuchen.Controls.Add(Me.txtNotiz)
        Me.pagSuchen.Controls.Add(Me.Label10)
        Me.pagSuchen.Controls.Add(Me.txtKunden_n)
        Me.pagSuchen.Controls.Add(Me.Label8)
        Me.pagSuchen.Controls.Add(Me.txtTel)
        Me.pagSuchen.Controls.Add(Me.Label9)
        Me.pagSuchen.Controls.Add(Me.txtEmail)
        Me.pagSuchen.Controls.Add(Me.Label7)
        Me.pagSuchen.Controls.Add(Me.txtOrt)
        Me.pagSuchen.Controls.Add(Me.Label6)
        Me.pagSuchen.Controls.Add(Me.txtPLZ)
        Me.pagSuchen.Controls.Add(Me.Label5)
        Me.pagSuchen.Controls.Add(Me.txtStrasse)
        Me.pagSuchen.Controls.Add(Me.Label4)
        Me.pagSuchen.Controls.Add(Me.txtVorname)
        Me.pagSuchen.Controls.Add(Me.Label3)
        Me.pagSuchen.Controls.Add(Me.Label1)
        Me.pagSuchen.Controls.Add(Me.cboAnre)
        Me.pagSuchen.Controls.Add(Me.chkInaktiv)
        Me.pagSuchen.Controls.Add(Me.chkInfomail)
        Me.pagSuchen.Controls.Add(Me.btnClear)
        Me.pagSuchen.Controls.Add(Me.lblKen2)
        Me.pagSuchen.Controls.Add(Me.lblKen3)
        Me.pagSuchen.Controls.Add(Me.lblKen4)
        Me.pagSuchen.Controls.Add(Me.lblKen5)
        Me.pagSuchen.Controls.Add(Me.lblKen1)
        Me.pagSuchen.Controls.Add(Me.cboKen5)
        Me.pagSuchen.Controls.Add(Me.cboKen4)
        Me.pagSuchen.Controls.Add(Me.cboKen3)
        Me.pagSuchen.Controls.Add(Me.cboKen2)
        Me.pagSuchen.Controls.Add(Me.cboKen1)
        Me.pagSuchen.Controls.Add(Me.txtKunde)
        Me.pagSuchen.Controls.Add(Me.btnSuchen)
        Me.pagSuchen.Controls.Add(Me.Label2)
        Me.pagSuchen.Controls.Add(Me.Label12)
        Me.pagSuchen.Location = New System.Drawing.Point(4, 22)
        Me.pagSuchen.Name = "pagSuchen"
        Me.pagSuchen.Size = New System.Drawing.Size(976, 158)
        Me.pagSuchen.TabIndex = 0
        Me.pagSuchen.Text = "Search"
        '
        'lblKen6
        '
        Me.lblKen6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen6.Location = New System.Drawing.Point(760, 58)
        Me.lblKen6.Name = "lblKen6"
        Me.lblKen6.Size = New System.Drawing.Size(80, 23)
        Me.lblKen6.TabIndex = 203
        Me.lblKen6.Text = "Ken5"
        '
        'cboKen6
        '
        Me.cboKen6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen6.DropDownWidth = 200
        Me.cboKen6.ItemHeight = 13
        Me.cboKen6.Location = New System.Drawing.Point(848, 55)
        Me.cboKen6.Name = "cboKen6"
        Me.cboKen6.Size = New System.Drawing.Size(120, 21)
        Me.cboKen6.TabIndex = 202
        '
        'cboLand
        '
        Me.cboLand.Location = New System.Drawing.Point(848, 32)
        Me.cboLand.Name = "cboLand"
        Me.cboLand.Size = New System.Drawing.Size(120, 21)
        Me.cboLand.TabIndex = 201
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(760, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 24)
        Me.Label21.TabIndex = 200
        Me.Label21.Text = "Country"
        '
        'cboKen11
        '
        Me.cboKen11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen11.ItemHeight = 13
        Me.cboKen11.Location = New System.Drawing.Point(608, 128)
        Me.cboKen11.Name = "cboKen11"
        Me.cboKen11.Size = New System.Drawing.Size(136, 21)
        Me.cboKen11.TabIndex = 74
        '
        'lblKen11
        '
        Me.lblKen11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen11.Location = New System.Drawing.Point(520, 128)
        Me.lblKen11.Name = "lblKen11"
        Me.lblKen11.Size = New System.Drawing.Size(80, 23)
        Me.lblKen11.TabIndex = 75
        Me.lblKen11.Text = "Ken11"
        '
        'cboKen10
        '
        Me.cboKen10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen10.ItemHeight = 13
        Me.cboKen10.Location = New System.Drawing.Point(608, 104)
        Me.cboKen10.Name = "cboKen10"
        Me.cboKen10.Size = New System.Drawing.Size(136, 21)
        Me.cboKen10.TabIndex = 72
        '
        'lblKen10
        '
        Me.lblKen10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen10.Location = New System.Drawing.Point(520, 104)
        Me.lblKen10.Name = "lblKen10"
        Me.lblKen10.Size = New System.Drawing.Size(80, 23)
        Me.lblKen10.TabIndex = 73
        Me.lblKen10.Text = "Ken10"
        '
        'cboMailing
        '
        Me.cboMailing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMailing.ItemHeight = 13
        Me.cboMailing.Location = New System.Drawing.Point(848, 8)
        Me.cboMailing.Name = "cboMailing"
        Me.cboMailing.Size = New System.Drawing.Size(120, 21)
        Me.cboMailing.TabIndex = 70
        '
        'txtInfo
        '
        Me.txtInfo.Location = New System.Drawing.Point(608, 56)
        Me.txtInfo.MaxLength = 60
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Size = New System.Drawing.Size(136, 20)
        Me.txtInfo.TabIndex = 68
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(520, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 23)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "Info"
        '
        'txtNotiz
        '
        Me.txtNotiz.Location = New System.Drawing.Point(608, 80)
        Me.txtNotiz.MaxLength = 60
        Me.txtNotiz.Name = "txtNotiz"
        Me.txtNotiz.Size = New System.Drawing.Size(136, 20)
        Me.txtNotiz.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(520, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "Note"
        '
        'txtKunden_n
        '
        Me.txtKunden_n.Location = New System.Drawing.Point(608, 32)
        Me.txtKunden_n.MaxLength = 60
        Me.txtKunden_n.Name = "txtKunden_n"
        Me.txtKunden_n.Size = New System.Drawing.Size(136, 20)
        Me.txtKunden_n.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(520, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Customer No."
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(608, 8)
        Me.txtTel.MaxLength = 60
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(136, 20)
        Me.txtTel.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(520, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "Tel 123 + Fax"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(376, 104)
        Me.txtEmail.MaxLength = 60
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(128, 20)
        Me.txtEmail.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(288, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 23)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Email"
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(376, 80)
        Me.txtOrt.MaxLength = 60
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(128, 20)
        Me.txtOrt.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(288, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "City"
        '
        'txtPLZ
        '
        Me.txtPLZ.Location = New System.Drawing.Point(376, 56)
        Me.txtPLZ.MaxLength = 60
        Me.txtPLZ.Name = "txtPLZ"
        Me.txtPLZ.Size = New System.Drawing.Size(128, 20)
        Me.txtPLZ.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(288, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Zip code"
        '
        'txtStrasse
        '
        Me.txtStrasse.Location = New System.Drawing.Point(376, 32)
        Me.txtStrasse.MaxLength = 60
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.Size = New System.Drawing.Size(128, 20)
        Me.txtStrasse.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(288, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Street"
        '
        'txtVorname
        '
        Me.txtVorname.Location = New System.Drawing.Point(376, 8)
        Me.txtVorname.MaxLength = 60
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Size = New System.Drawing.Size(128, 20)
        Me.txtVorname.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(288, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "First name"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(288, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Form of address"
        '
        'cboAnre
        '
        Me.cboAnre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnre.ItemHeight = 13
        Me.cboAnre.Location = New System.Drawing.Point(376, 128)
        Me.cboAnre.Name = "cboAnre"
        Me.cboAnre.Size = New System.Drawing.Size(128, 21)
        Me.cboAnre.TabIndex = 11
        '
        'chkInaktiv
        '
        Me.chkInaktiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInaktiv.Location = New System.Drawing.Point(760, 120)
        Me.chkInaktiv.Name = "chkInaktiv"
        Me.chkInaktiv.Size = New System.Drawing.Size(104, 32)
        Me.chkInaktiv.TabIndex = 16
        Me.chkInaktiv.Text = "Show inactives"
        '
        'chkInfomail
        '
        Me.chkInfomail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInfomail.Location = New System.Drawing.Point(760, 96)
        Me.chkInfomail.Name = "chkInfomail"
        Me.chkInfomail.Size = New System.Drawing.Size(104, 24)
        Me.chkInfomail.TabIndex = 15
        Me.chkInfomail.Text = "Infomail"
        '
        'btnClear
        '
        Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClear.Location = New System.Drawing.Point(880, 104)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(88, 23)
        Me.btnClear.TabIndex = 17
        Me.btnClear.Text = "Clear"
        '
        'lblKen2
        '
        Me.lblKen2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen2.Location = New System.Drawing.Point(8, 56)
        Me.lblKen2.Name = "lblKen2"
        Me.lblKen2.Size = New System.Drawing.Size(80, 23)
        Me.lblKen2.TabIndex = 47
        Me.lblKen2.Text = "Ken2"
        '
        'lblKen3
        '
        Me.lblKen3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen3.Location = New System.Drawing.Point(8, 80)
        Me.lblKen3.Name = "lblKen3"
        Me.lblKen3.Size = New System.Drawing.Size(80, 23)
        Me.lblKen3.TabIndex = 46
        Me.lblKen3.Text = "Ken3"
        '
        'lblKen4
        '
        Me.lblKen4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen4.Location = New System.Drawing.Point(8, 104)
        Me.lblKen4.Name = "lblKen4"
        Me.lblKen4.Size = New System.Drawing.Size(80, 23)
        Me.lblKen4.TabIndex = 45
        Me.lblKen4.Text = "Ken4"
        '
        'lblKen5
        '
        Me.lblKen5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen5.Location = New System.Drawing.Point(8, 128)
        Me.lblKen5.Name = "lblKen5"
        Me.lblKen5.Size = New System.Drawing.Size(80, 23)
        Me.lblKen5.TabIndex = 44
        Me.lblKen5.Text = "Ken5"
        '
        'lblKen1
        '
        Me.lblKen1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKen1.Location = New System.Drawing.Point(8, 32)
        Me.lblKen1.Name = "lblKen1"
        Me.lblKen1.Size = New System.Drawing.Size(80, 23)
        Me.lblKen1.TabIndex = 43
        Me.lblKen1.Text = "Ken1"
        '
        'cboKen5
        '
        Me.cboKen5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen5.DropDownWidth = 200
        Me.cboKen5.ItemHeight = 13
        Me.cboKen5.Location = New System.Drawing.Point(96, 128)
        Me.cboKen5.Name = "cboKen5"
        Me.cboKen5.Size = New System.Drawing.Size(176, 21)
        Me.cboKen5.TabIndex = 5
        '
        'cboKen4
        '
        Me.cboKen4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen4.DropDownWidth = 200
        Me.cboKen4.ItemHeight = 13
        Me.cboKen4.Location = New System.Drawing.Point(96, 104)
        Me.cboKen4.Name = "cboKen4"
        Me.cboKen4.Size = New System.Drawing.Size(176, 21)
        Me.cboKen4.TabIndex = 4
        '
        'cboKen3
        '
        Me.cboKen3.CheckOnClick = True
        Me.cboKen3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboKen3.DropDownHeight = 1
        Me.cboKen3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen3.DropDownWidth = 200
        Me.cboKen3.IntegralHeight = False
        Me.cboKen3.ItemHeight = 13
        Me.cboKen3.Location = New System.Drawing.Point(96, 80)
        Me.cboKen3.Name = "cboKen3"
        Me.cboKen3.Size = New System.Drawing.Size(176, 19)
        Me.cboKen3.TabIndex = 3
        Me.cboKen3.ValueSeparator = ", "
        '
        'cboKen2
        '
        Me.cboKen2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen2.DropDownWidth = 200
        Me.cboKen2.ItemHeight = 13
        Me.cboKen2.Location = New System.Drawing.Point(96, 56)
        Me.cboKen2.Name = "cboKen2"
        Me.cboKen2.Size = New System.Drawing.Size(176, 21)
        Me.cboKen2.TabIndex = 2
        '
        'cboKen1
        '
        Me.cboKen1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKen1.DropDownWidth = 200
        Me.cboKen1.ItemHeight = 13
        Me.cboKen1.Location = New System.Drawing.Point(96, 32)
        Me.cboKen1.Name = "cboKen1"
        Me.cboKen1.Size = New System.Drawing.Size(176, 21)
        Me.cboKen1.TabIndex = 1
        '
        'txtKunde
        '
        Me.txtKunde.Location = New System.Drawing.Point(96, 8)
        Me.txtKunde.MaxLength = 60
        Me.txtKunde.Name = "txtKunde"
        Me.txtKunde.Size = New System.Drawing.Size(176, 20)
        Me.txtKunde.TabIndex = 0
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(880, 128)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
        Me.btnSuchen.TabIndex = 18
        Me.btnSuchen.Text = "Search"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Company/Name"
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(760, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 23)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "Mailing feedback"
        '
        'pagZuweisen
        '
        Me.pagZuweisen.Controls.Add(Me.btnKenLöschen)
        Me.pagZuweisen.Controls.Add(Me.chkSelektion)
        Me.pagZuweisen.Controls.Add(Me.lblKenSel)
        Me.pagZuweisen.Controls.Add(Me.lblKenType)
        Me.pagZuweisen.Controls.Add(Me.btnZuweisen)
        Me.pagZuweisen.Controls.Add(Me.cboKenSel)
        Me.pagZuweisen.Controls.Add(Me.cboKenType)
        Me.pagZuweisen.Location = New System.Drawing.Point(4, 22)
        Me.pagZuweisen.Name = "pagZuweisen"
        Me.pagZuweisen.Size = New System.Drawing.Size(976, 158)
        Me.pagZuweisen.TabIndex = 1
        Me.pagZuweisen.Text = "Assign"
        '
        'btnKenLöschen
        '
        Me.btnKenLöschen.Enabled = False
        Me.btnKenLöschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnKenLöschen.Location = New System.Drawing.Point(352, 40)
        Me.btnKenLöschen.Name = "btnKenLöschen"
        Me.btnKenLöschen.Size = New System.Drawing.Size(88, 23)
        Me.btnKenLöschen.TabIndex = 35
        Me.btnKenLöschen.Text = "Delete"
        '
        'chkSelektion
        '
        Me.chkSelektion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkSelektion.Location = New System.Drawing.Point(8, 128)
        Me.chkSelektion.Name = "chkSelektion"
        Me.chkSelektion.Size = New System.Drawing.Size(112, 24)
        Me.chkSelektion.TabIndex = 34
        Me.chkSelektion.Text = "only selected"
        '
        'lblKenSel
        '
        Me.lblKenSel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKenSel.Location = New System.Drawing.Point(8, 32)
        Me.lblKenSel.Name = "lblKenSel"
        Me.lblKenSel.Size = New System.Drawing.Size(80, 23)
        Me.lblKenSel.TabIndex = 33
        Me.lblKenSel.Text = "Selection"
        '
        'lblKenType
        '
        Me.lblKenType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKenType.Location = New System.Drawing.Point(8, 8)
        Me.lblKenType.Name = "lblKenType"
        Me.lblKenType.Size = New System.Drawing.Size(104, 23)
        Me.lblKenType.TabIndex = 32
        Me.lblKenType.Text = "Type of feature"
        '
        'btnZuweisen
        '
        Me.btnZuweisen.Enabled = False
        Me.btnZuweisen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnZuweisen.Location = New System.Drawing.Point(352, 8)
        Me.btnZuweisen.Name = "btnZuweisen"
        Me.btnZuweisen.Size = New System.Drawing.Size(88, 23)
        Me.btnZuweisen.TabIndex = 31
        Me.btnZuweisen.Text = "Assign"
        '
        'cboKenSel
        '
        Me.cboKenSel.ItemHeight = 13
        Me.cboKenSel.Location = New System.Drawing.Point(112, 32)
        Me.cboKenSel.Name = "cboKenSel"
        Me.cboKenSel.Size = New System.Drawing.Size(168, 21)
        Me.cboKenSel.TabIndex = 30
        '
        'cboKenType
        '
        Me.cboKenType.ItemHeight = 13
        Me.cboKenType.Location = New System.Drawing.Point(112, 8)
        Me.cboKenType.Name = "cboKenType"
        Me.cboKenType.Size = New System.Drawing.Size(168, 21)
        Me.cboKenType.TabIndex = 29
        '
        'pagAssignNote
        '
        Me.pagAssignNote.Controls.Add(Me.btnAssignNote)
        Me.pagAssignNote.Controls.Add(Me.txtNote)
        Me.pagAssignNote.Controls.Add(Me.txtWiedervorlage_d)
        Me.pagAssignNote.Controls.Add(Me.cboUser)
        Me.pagAssignNote.Controls.Add(Me.Label13)
        Me.pagAssignNote.Controls.Add(Me.txtDatum_d)
        Me.pagAssignNote.Controls.Add(Me.Label14)
        Me.pagAssignNote.Controls.Add(Me.Label15)
        Me.pagAssignNote.Controls.Add(Me.Label16)
        Me.pagAssignNote.Controls.Add(Me.datWiedervorlage_d)
        Me.pagAssignNote.Location = New System.Drawing.Point(4, 22)
        Me.pagAssignNote.Name = "pagAssignNote"
        Me.pagAssignNote.Size = New System.Drawing.Size(976, 158)
        Me.pagAssignNote.TabIndex = 2
        Me.pagAssignNote.Text = "Assign Note"
        Me.pagAssignNote.UseVisualStyleBackColor = True
        '
        'btnAssignNote
        '
        Me.btnAssignNote.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAssignNote.Location = New System.Drawing.Point(724, 126)
        Me.btnAssignNote.Name = "btnAssignNote"
        Me.btnAssignNote.Size = New System.Drawing.Size(88, 23)
        Me.btnAssignNote.TabIndex = 32
        Me.btnAssignNote.Text = "Assign"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(108, 88)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(558, 61)
        Me.txtNote.TabIndex = 28
        '
        'txtWiedervorlage_d
        '
        Me.txtWiedervorlage_d.Location = New System.Drawing.Point(108, 35)
        Me.txtWiedervorlage_d.Name = "txtWiedervorlage_d"
        Me.txtWiedervorlage_d.Size = New System.Drawing.Size(100, 20)
        Me.txtWiedervorlage_d.TabIndex = 27
        '
        'cboUser
        '
        Me.cboUser.ItemHeight = 13
        Me.cboUser.Location = New System.Drawing.Point(108, 59)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(200, 21)
        Me.cboUser.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(4, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 23)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "User"
        '
        'txtDatum_d
        '
        Me.txtDatum_d.Location = New System.Drawing.Point(108, 11)
        Me.txtDatum_d.MaxLength = 10
        Me.txtDatum_d.Name = "txtDatum_d"
        Me.txtDatum_d.Size = New System.Drawing.Size(100, 20)
        Me.txtDatum_d.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(4, 91)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 48)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Note"
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(4, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 23)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Reminder"
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(4, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 23)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Date"
        '
        'datWiedervorlage_d
        '
        Me.datWiedervorlage_d.Checked = False
        Me.datWiedervorlage_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datWiedervorlage_d.Location = New System.Drawing.Point(108, 35)
        Me.datWiedervorlage_d.Name = "datWiedervorlage_d"
        Me.datWiedervorlage_d.Size = New System.Drawing.Size(120, 20)
        Me.datWiedervorlage_d.TabIndex = 26
        '
        'frmKundeSuchen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.tabSuchen)
        Me.Controls.Add(Me.btnXLExp)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSerienbrief)
        Me.Controls.Add(Me.btnMailing)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnSchließen)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.grdKunde)
        Me.KeyPreview = True
        Me.Name = "frmKundeSuchen"
        Me.Text = "Search customer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdKunde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSuchen.ResumeLayout(False)
        Me.pagSuchen.ResumeLayout(False)
        Me.pagSuchen.PerformLayout()
        Me.pagZuweisen.ResumeLayout(False)
        Me.pagAssignNote.ResumeLayout(False)
        Me.pagAssignNote.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnSchließen As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents grdKunde As BriteVan.clsDatagrid
    Friend WithEvents btnMailing As System.Windows.Forms.Button
    Friend WithEvents btnSerienbrief As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents btnXLExp As System.Windows.Forms.Button
    Friend WithEvents tabSuchen As System.Windows.Forms.TabControl
    Friend WithEvents pagSuchen As System.Windows.Forms.TabPage
    Friend WithEvents pagZuweisen As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAnre As System.Windows.Forms.ComboBox
    Friend WithEvents chkInaktiv As System.Windows.Forms.CheckBox
    Friend WithEvents chkInfomail As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblKen2 As System.Windows.Forms.Label
    Friend WithEvents lblKen3 As System.Windows.Forms.Label
    Friend WithEvents lblKen4 As System.Windows.Forms.Label
    Friend WithEvents lblKen5 As System.Windows.Forms.Label
    Friend WithEvents lblKen1 As System.Windows.Forms.Label
    Friend WithEvents cboKen5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboKen4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboKen3 As ELVIVEX.CheckedComboBox
    Friend WithEvents cboKen2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboKen1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtKunde As System.Windows.Forms.TextBox
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSelektion As System.Windows.Forms.CheckBox
    Friend WithEvents lblKenSel As System.Windows.Forms.Label
    Friend WithEvents lblKenType As System.Windows.Forms.Label
    Friend WithEvents btnZuweisen As System.Windows.Forms.Button
    Friend WithEvents cboKenSel As System.Windows.Forms.ComboBox
    Friend WithEvents cboKenType As System.Windows.Forms.ComboBox
    Friend WithEvents txtVorname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStrasse As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPLZ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtKunden_n As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNotiz As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnKenLöschen As System.Windows.Forms.Button
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboMailing As System.Windows.Forms.ComboBox
    Friend WithEvents cboKen10 As System.Windows.Forms.ComboBox
    Friend WithEvents lblKen10 As System.Windows.Forms.Label
    Friend WithEvents cboKen11 As System.Windows.Forms.ComboBox
    Friend WithEvents lblKen11 As System.Windows.Forms.Label
    Friend WithEvents cboLand As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblKen6 As System.Windows.Forms.Label
    Friend WithEvents cboKen6 As System.Windows.Forms.ComboBox
    Friend WithEvents pagAssignNote As System.Windows.Forms.TabPage
    Friend WithEvents txtWiedervorlage_d As System.Windows.Forms.TextBox
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDatum_d As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents datWiedervorlage_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAssignNote As System.Windows.Forms.Button
    Friend WithEvents txtNote As System.Windows.Forms.TextBox

End Class
