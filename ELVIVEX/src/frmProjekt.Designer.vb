Partial Class frmProjekt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnPrintAll As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cboPerF As System.Windows.Forms.ComboBox
    Friend WithEvents cboPerC As System.Windows.Forms.ComboBox
    Friend WithEvents chkReportTracking As System.Windows.Forms.CheckBox
    Friend WithEvents btnToCust As System.Windows.Forms.Button
    Friend WithEvents btnWon As System.Windows.Forms.Button
    Friend WithEvents txtInaktiv_d As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnLost As System.Windows.Forms.Button
    Friend WithEvents btnCancelP As System.Windows.Forms.Button
    Friend WithEvents chkBudgetRelevant As System.Windows.Forms.CheckBox
    Friend WithEvents btnNotizNew As System.Windows.Forms.Button
    Friend WithEvents txtProjekt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tabKunde As System.Windows.Forms.TabControl
    Friend WithEvents pagStunden As System.Windows.Forms.TabPage
    Friend WithEvents pagSpesen As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnStdBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdStunden As BriteVan.clsDatagrid
    Friend WithEvents btnStdNeu As System.Windows.Forms.Button
    Friend WithEvents btnStdLoeschen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkInaktiv As System.Windows.Forms.CheckBox
    Friend WithEvents txtStart_d As System.Windows.Forms.TextBox
    Friend WithEvents txtFestpreis As System.Windows.Forms.TextBox
    Friend WithEvents txtStunden As System.Windows.Forms.TextBox
    Friend WithEvents txtStundensatz As System.Windows.Forms.TextBox
    Friend WithEvents txtProjekt_n As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpesenBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdSpesen As BriteVan.clsDatagrid
    Friend WithEvents btnSpesenLoeschen As System.Windows.Forms.Button
    Friend WithEvents txtSumme As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSummeSpesen As System.Windows.Forms.TextBox
    Friend WithEvents cboPArt As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pagMitarbeiter As System.Windows.Forms.TabPage
    Friend WithEvents btnMABearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdMitarbeiter As BriteVan.clsDatagrid
    Friend WithEvents btnMANeu As System.Windows.Forms.Button
    Friend WithEvents btnMALoeschen As System.Windows.Forms.Button
    Friend WithEvents pagNote As System.Windows.Forms.TabPage
    Friend WithEvents grdNotiz As BriteVan.clsDatagrid
    Friend WithEvents btnErledigt As System.Windows.Forms.Button
    Friend WithEvents btnNotizBearb As System.Windows.Forms.Button
    Friend WithEvents btnNotizDel As System.Windows.Forms.Button
    Friend WithEvents btnActualNote As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtVorname As System.Windows.Forms.TextBox
    Friend WithEvents txtLand As System.Windows.Forms.TextBox
    Friend WithEvents btnCust As System.Windows.Forms.Button
    Friend WithEvents txtED_d As System.Windows.Forms.TextBox
    Friend WithEvents txtEO_d As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnKunde As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkInaktiv = New System.Windows.Forms.CheckBox()
        Me.txtProjekt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtStart_d = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBeschreibung = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtFestpreis = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tabKunde = New System.Windows.Forms.TabControl()
        Me.pagStunden = New System.Windows.Forms.TabPage()
        Me.txtSumme = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnStdBearbeiten = New System.Windows.Forms.Button()
        Me.grdStunden = New BriteVan.clsDatagrid(Me.components)
        Me.btnStdNeu = New System.Windows.Forms.Button()
        Me.btnStdLoeschen = New System.Windows.Forms.Button()
        Me.pagSpesen = New System.Windows.Forms.TabPage()
        Me.txtSummeSpesen = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSpesenBearbeiten = New System.Windows.Forms.Button()
        Me.grdSpesen = New BriteVan.clsDatagrid(Me.components)
        Me.btnSpesenLoeschen = New System.Windows.Forms.Button()
        Me.pagMitarbeiter = New System.Windows.Forms.TabPage()
        Me.btnMABearbeiten = New System.Windows.Forms.Button()
        Me.grdMitarbeiter = New BriteVan.clsDatagrid(Me.components)
        Me.btnMANeu = New System.Windows.Forms.Button()
        Me.btnMALoeschen = New System.Windows.Forms.Button()
        Me.pagNote = New System.Windows.Forms.TabPage()
        Me.btnNotizNew = New System.Windows.Forms.Button()
        Me.btnPrintAll = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnActualNote = New System.Windows.Forms.Button()
        Me.btnErledigt = New System.Windows.Forms.Button()
        Me.btnNotizBearb = New System.Windows.Forms.Button()
        Me.btnNotizDel = New System.Windows.Forms.Button()
        Me.grdNotiz = New BriteVan.clsDatagrid(Me.components)
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtStunden = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStundensatz = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProjekt_n = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.cboPArt = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboPerF = New System.Windows.Forms.ComboBox()
        Me.cboPerC = New System.Windows.Forms.ComboBox()
        Me.txtED_d = New System.Windows.Forms.TextBox()
        Me.txtEO_d = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnCust = New System.Windows.Forms.Button()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtVorname = New System.Windows.Forms.TextBox()
        Me.txtLand = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnKunde = New System.Windows.Forms.Button()
        Me.chkReportTracking = New System.Windows.Forms.CheckBox()
        Me.btnToCust = New System.Windows.Forms.Button()
        Me.btnWon = New System.Windows.Forms.Button()
        Me.txtInaktiv_d = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnLost = New System.Windows.Forms.Button()
        Me.btnCancelP = New System.Windows.Forms.Button()
        Me.chkBudgetRelevant = New System.Windows.Forms.CheckBox()
        Me.tabKunde.SuspendLayout()
        Me.pagStunden.SuspendLayout()
        CType(Me.grdStunden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagSpesen.SuspendLayout()
        CType(Me.grdSpesen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagMitarbeiter.SuspendLayout()
        CType(Me.grdMitarbeiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagNote.SuspendLayout()
        CType(Me.grdNotiz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkInaktiv
        '
        Me.chkInaktiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInaktiv.Location = New System.Drawing.Point(16, 130)
        Me.chkInaktiv.Name = "chkInaktiv"
        Me.chkInaktiv.Size = New System.Drawing.Size(64, 24)
        Me.chkInaktiv.TabIndex = 9
        Me.chkInaktiv.Text = "Inactive"
        '
        'txtProjekt
        '
        Me.txtProjekt.Location = New System.Drawing.Point(120, 8)
        Me.txtProjekt.MaxLength = 100
        Me.txtProjekt.Name = "txtProjekt"
        Me.txtProjekt.Size = New System.Drawing.Size(248, 20)
        Me.txtProjekt.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "Project"
        '
        'txtStart_d
        '
        Me.txtStart_d.Location = New System.Drawing.Point(488, 8)
        Me.txtStart_d.MaxLength = 10
        Me.txtStart_d.Name = "txtStart_d"
        Me.txtStart_d.Size = New System.Drawing.Size(112, 20)
        Me.txtStart_d.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(376, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 185
        Me.Label10.Text = "Date of beginning"
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Location = New System.Drawing.Point(120, 91)
        Me.txtBeschreibung.MaxLength = 255
        Me.txtBeschreibung.Multiline = True
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Size = New System.Drawing.Size(248, 135)
        Me.txtBeschreibung.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(16, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 184
        Me.Label7.Text = "Description"
        '
        'txtFestpreis
        '
        Me.txtFestpreis.Location = New System.Drawing.Point(488, 32)
        Me.txtFestpreis.MaxLength = 10
        Me.txtFestpreis.Name = "txtFestpreis"
        Me.txtFestpreis.Size = New System.Drawing.Size(112, 20)
        Me.txtFestpreis.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(376, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 179
        Me.Label5.Text = "Budget"
        '
        'tabKunde
        '
        Me.tabKunde.Controls.Add(Me.pagStunden)
        Me.tabKunde.Controls.Add(Me.pagSpesen)
        Me.tabKunde.Controls.Add(Me.pagMitarbeiter)
        Me.tabKunde.Controls.Add(Me.pagNote)
        Me.tabKunde.ItemSize = New System.Drawing.Size(48, 18)
        Me.tabKunde.Location = New System.Drawing.Point(8, 296)
        Me.tabKunde.Name = "tabKunde"
        Me.tabKunde.SelectedIndex = 0
        Me.tabKunde.Size = New System.Drawing.Size(888, 328)
        Me.tabKunde.TabIndex = 26
        '
        'pagStunden
        '
        Me.pagStunden.Controls.Add(Me.txtSumme)
        Me.pagStunden.Controls.Add(Me.Label11)
        Me.pagStunden.Controls.Add(Me.btnStdBearbeiten)
        Me.pagStunden.Controls.Add(Me.grdStunden)
        Me.pagStunden.Controls.Add(Me.btnStdNeu)
        Me.pagStunden.Controls.Add(Me.btnStdLoeschen)
        Me.pagStunden.Location = New System.Drawing.Point(4, 22)
        Me.pagStunden.Name = "pagStunden"
        Me.pagStunden.Size = New System.Drawing.Size(880, 302)
        Me.pagStunden.TabIndex = 5
        Me.pagStunden.Text = "Hours"
        Me.pagStunden.Visible = False
        '
        'txtSumme
        '
        Me.txtSumme.Enabled = False
        Me.txtSumme.Location = New System.Drawing.Point(752, 272)
        Me.txtSumme.MaxLength = 10
        Me.txtSumme.Name = "txtSumme"
        Me.txtSumme.Size = New System.Drawing.Size(104, 20)
        Me.txtSumme.TabIndex = 30
        Me.txtSumme.TabStop = False
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(696, 272)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 230
        Me.Label11.Text = "Sum"
        '
        'btnStdBearbeiten
        '
        Me.btnStdBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStdBearbeiten.Location = New System.Drawing.Point(96, 272)
        Me.btnStdBearbeiten.Name = "btnStdBearbeiten"
        Me.btnStdBearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnStdBearbeiten.TabIndex = 28
        Me.btnStdBearbeiten.Text = "Edit"
        '
        'grdStunden
        '
        Me.grdStunden.CaptionVisible = False
        Me.grdStunden.DataMember = ""
        Me.grdStunden.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdStunden.Location = New System.Drawing.Point(8, 8)
        Me.grdStunden.Name = "grdStunden"
        Me.grdStunden.ReadOnly = True
        Me.grdStunden.Size = New System.Drawing.Size(864, 256)
        Me.grdStunden.TabIndex = 3
        '
        'btnStdNeu
        '
        Me.btnStdNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStdNeu.Location = New System.Drawing.Point(8, 272)
        Me.btnStdNeu.Name = "btnStdNeu"
        Me.btnStdNeu.Size = New System.Drawing.Size(75, 23)
        Me.btnStdNeu.TabIndex = 27
        Me.btnStdNeu.Text = "New"
        '
        'btnStdLoeschen
        '
        Me.btnStdLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStdLoeschen.Location = New System.Drawing.Point(184, 272)
        Me.btnStdLoeschen.Name = "btnStdLoeschen"
        Me.btnStdLoeschen.Size = New System.Drawing.Size(75, 23)
        Me.btnStdLoeschen.TabIndex = 29
        Me.btnStdLoeschen.Text = "Delete"
        '
        'pagSpesen
        '
        Me.pagSpesen.Controls.Add(Me.txtSummeSpesen)
        Me.pagSpesen.Controls.Add(Me.Label12)
        Me.pagSpesen.Controls.Add(Me.btnSpesenBearbeiten)
        Me.pagSpesen.Controls.Add(Me.grdSpesen)
        Me.pagSpesen.Controls.Add(Me.btnSpesenLoeschen)
        Me.pagSpesen.Location = New System.Drawing.Point(4, 22)
        Me.pagSpesen.Name = "pagSpesen"
        Me.pagSpesen.Size = New System.Drawing.Size(880, 302)
        Me.pagSpesen.TabIndex = 1
        Me.pagSpesen.Text = "Expenses"
        Me.pagSpesen.Visible = False
        '
        'txtSummeSpesen
        '
        Me.txtSummeSpesen.Enabled = False
        Me.txtSummeSpesen.Location = New System.Drawing.Point(576, 272)
        Me.txtSummeSpesen.MaxLength = 10
        Me.txtSummeSpesen.Name = "txtSummeSpesen"
        Me.txtSummeSpesen.Size = New System.Drawing.Size(104, 20)
        Me.txtSummeSpesen.TabIndex = 35
        Me.txtSummeSpesen.TabStop = False
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(520, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 230
        Me.Label12.Text = "Sum"
        '
        'btnSpesenBearbeiten
        '
        Me.btnSpesenBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpesenBearbeiten.Location = New System.Drawing.Point(96, 272)
        Me.btnSpesenBearbeiten.Name = "btnSpesenBearbeiten"
        Me.btnSpesenBearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnSpesenBearbeiten.TabIndex = 33
        Me.btnSpesenBearbeiten.Text = "Edit"
        '
        'grdSpesen
        '
        Me.grdSpesen.CaptionVisible = False
        Me.grdSpesen.DataMember = ""
        Me.grdSpesen.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdSpesen.Location = New System.Drawing.Point(8, 8)
        Me.grdSpesen.Name = "grdSpesen"
        Me.grdSpesen.ReadOnly = True
        Me.grdSpesen.Size = New System.Drawing.Size(832, 256)
        Me.grdSpesen.TabIndex = 3
        '
        'btnSpesenLoeschen
        '
        Me.btnSpesenLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpesenLoeschen.Location = New System.Drawing.Point(184, 272)
        Me.btnSpesenLoeschen.Name = "btnSpesenLoeschen"
        Me.btnSpesenLoeschen.Size = New System.Drawing.Size(75, 23)
        Me.btnSpesenLoeschen.TabIndex = 34
        Me.btnSpesenLoeschen.Text = "Delete"
        '
        'pagMitarbeiter
        '
        Me.pagMitarbeiter.Controls.Add(Me.btnMABearbeiten)
        Me.pagMitarbeiter.Controls.Add(Me.grdMitarbeiter)
        Me.pagMitarbeiter.Controls.Add(Me.btnMANeu)
        Me.pagMitarbeiter.Controls.Add(Me.btnMALoeschen)
        Me.pagMitarbeiter.Location = New System.Drawing.Point(4, 22)
        Me.pagMitarbeiter.Name = "pagMitarbeiter"
        Me.pagMitarbeiter.Size = New System.Drawing.Size(880, 302)
        Me.pagMitarbeiter.TabIndex = 6
        Me.pagMitarbeiter.Text = "Collaborator"
        '
        'btnMABearbeiten
        '
        Me.btnMABearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMABearbeiten.Location = New System.Drawing.Point(96, 272)
        Me.btnMABearbeiten.Name = "btnMABearbeiten"
        Me.btnMABearbeiten.Size = New System.Drawing.Size(75, 23)
        Me.btnMABearbeiten.TabIndex = 37
        Me.btnMABearbeiten.Text = "Edit"
        '
        'grdMitarbeiter
        '
        Me.grdMitarbeiter.CaptionVisible = False
        Me.grdMitarbeiter.DataMember = ""
        Me.grdMitarbeiter.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdMitarbeiter.Location = New System.Drawing.Point(8, 8)
        Me.grdMitarbeiter.Name = "grdMitarbeiter"
        Me.grdMitarbeiter.ReadOnly = True
        Me.grdMitarbeiter.Size = New System.Drawing.Size(832, 256)
        Me.grdMitarbeiter.TabIndex = 7
        '
        'btnMANeu
        '
        Me.btnMANeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMANeu.Location = New System.Drawing.Point(8, 272)
        Me.btnMANeu.Name = "btnMANeu"
        Me.btnMANeu.Size = New System.Drawing.Size(75, 23)
        Me.btnMANeu.TabIndex = 36
        Me.btnMANeu.Text = "New"
        '
        'btnMALoeschen
        '
        Me.btnMALoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMALoeschen.Location = New System.Drawing.Point(184, 272)
        Me.btnMALoeschen.Name = "btnMALoeschen"
        Me.btnMALoeschen.Size = New System.Drawing.Size(75, 23)
        Me.btnMALoeschen.TabIndex = 38
        Me.btnMALoeschen.Text = "Delete"
        '
        'pagNote
        '
        Me.pagNote.Controls.Add(Me.btnNotizNew)
        Me.pagNote.Controls.Add(Me.btnPrintAll)
        Me.pagNote.Controls.Add(Me.btnPrint)
        Me.pagNote.Controls.Add(Me.btnActualNote)
        Me.pagNote.Controls.Add(Me.btnErledigt)
        Me.pagNote.Controls.Add(Me.btnNotizBearb)
        Me.pagNote.Controls.Add(Me.btnNotizDel)
        Me.pagNote.Controls.Add(Me.grdNotiz)
        Me.pagNote.Location = New System.Drawing.Point(4, 22)
        Me.pagNote.Name = "pagNote"
        Me.pagNote.Size = New System.Drawing.Size(880, 302)
        Me.pagNote.TabIndex = 7
        Me.pagNote.Text = "Notes"
        '
        'btnNotizNew
        '
        Me.btnNotizNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNotizNew.Location = New System.Drawing.Point(9, 270)
        Me.btnNotizNew.Name = "btnNotizNew"
        Me.btnNotizNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNotizNew.TabIndex = 154
        Me.btnNotizNew.Text = "New"
        '
        'btnPrintAll
        '
        Me.btnPrintAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrintAll.Location = New System.Drawing.Point(539, 270)
        Me.btnPrintAll.Name = "btnPrintAll"
        Me.btnPrintAll.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintAll.TabIndex = 153
        Me.btnPrintAll.Text = "Print All"
        '
        'btnPrint
        '
        Me.btnPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrint.Location = New System.Drawing.Point(446, 270)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 152
        Me.btnPrint.Text = "Print"
        '
        'btnActualNote
        '
        Me.btnActualNote.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnActualNote.Location = New System.Drawing.Point(357, 270)
        Me.btnActualNote.Name = "btnActualNote"
        Me.btnActualNote.Size = New System.Drawing.Size(75, 23)
        Me.btnActualNote.TabIndex = 42
        Me.btnActualNote.Text = "Actual Note"
        '
        'btnErledigt
        '
        Me.btnErledigt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnErledigt.Location = New System.Drawing.Point(269, 270)
        Me.btnErledigt.Name = "btnErledigt"
        Me.btnErledigt.Size = New System.Drawing.Size(75, 23)
        Me.btnErledigt.TabIndex = 41
        Me.btnErledigt.Text = "Settled"
        '
        'btnNotizBearb
        '
        Me.btnNotizBearb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNotizBearb.Location = New System.Drawing.Point(93, 270)
        Me.btnNotizBearb.Name = "btnNotizBearb"
        Me.btnNotizBearb.Size = New System.Drawing.Size(75, 23)
        Me.btnNotizBearb.TabIndex = 39
        Me.btnNotizBearb.Text = "Edit"
        '
        'btnNotizDel
        '
        Me.btnNotizDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNotizDel.Location = New System.Drawing.Point(181, 270)
        Me.btnNotizDel.Name = "btnNotizDel"
        Me.btnNotizDel.Size = New System.Drawing.Size(75, 23)
        Me.btnNotizDel.TabIndex = 40
        Me.btnNotizDel.Text = "Delete"
        '
        'grdNotiz
        '
        Me.grdNotiz.CaptionVisible = False
        Me.grdNotiz.DataMember = ""
        Me.grdNotiz.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdNotiz.Location = New System.Drawing.Point(8, 8)
        Me.grdNotiz.Name = "grdNotiz"
        Me.grdNotiz.ReadOnly = True
        Me.grdNotiz.Size = New System.Drawing.Size(832, 256)
        Me.grdNotiz.TabIndex = 8
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(824, 632)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(75, 23)
        Me.btnSpeichern.TabIndex = 32
        Me.btnSpeichern.Text = "Save"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 21)
        Me.Label1.TabIndex = 194
        Me.Label1.Text = "Customer"
        '
        'txtStunden
        '
        Me.txtStunden.Location = New System.Drawing.Point(488, 56)
        Me.txtStunden.MaxLength = 10
        Me.txtStunden.Name = "txtStunden"
        Me.txtStunden.Size = New System.Drawing.Size(112, 20)
        Me.txtStunden.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(376, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 198
        Me.Label2.Text = "Estimated hours"
        '
        'txtStundensatz
        '
        Me.txtStundensatz.Location = New System.Drawing.Point(721, 142)
        Me.txtStundensatz.MaxLength = 10
        Me.txtStundensatz.Name = "txtStundensatz"
        Me.txtStundensatz.Size = New System.Drawing.Size(112, 20)
        Me.txtStundensatz.TabIndex = 8
        Me.txtStundensatz.Visible = False
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(617, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 200
        Me.Label3.Text = "Hourly rate"
        Me.Label3.Visible = False
        '
        'txtProjekt_n
        '
        Me.txtProjekt_n.Location = New System.Drawing.Point(721, 168)
        Me.txtProjekt_n.MaxLength = 10
        Me.txtProjekt_n.Name = "txtProjekt_n"
        Me.txtProjekt_n.Size = New System.Drawing.Size(248, 20)
        Me.txtProjekt_n.TabIndex = 3
        Me.txtProjekt_n.Visible = False
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(617, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 203
        Me.Label9.Text = "Project No."
        Me.Label9.Visible = False
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(736, 632)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 31
        Me.btnAbbrechen.Text = "Cancel"
        '
        'cboPArt
        '
        Me.cboPArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPArt.ItemHeight = 13
        Me.cboPArt.Location = New System.Drawing.Point(120, 34)
        Me.cboPArt.Name = "cboPArt"
        Me.cboPArt.Size = New System.Drawing.Size(248, 21)
        Me.cboPArt.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(16, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 21)
        Me.Label15.TabIndex = 205
        Me.Label15.Text = "Project type"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboPerF)
        Me.GroupBox2.Controls.Add(Me.cboPerC)
        Me.GroupBox2.Controls.Add(Me.txtED_d)
        Me.GroupBox2.Controls.Add(Me.txtEO_d)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(616, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 128)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Forcast"
        '
        'cboPerF
        '
        Me.cboPerF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPerF.FormattingEnabled = True
        Me.cboPerF.Location = New System.Drawing.Point(40, 45)
        Me.cboPerF.Name = "cboPerF"
        Me.cboPerF.Size = New System.Drawing.Size(313, 21)
        Me.cboPerF.TabIndex = 233
        '
        'cboPerC
        '
        Me.cboPerC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPerC.FormattingEnabled = True
        Me.cboPerC.Location = New System.Drawing.Point(40, 21)
        Me.cboPerC.Name = "cboPerC"
        Me.cboPerC.Size = New System.Drawing.Size(313, 21)
        Me.cboPerC.TabIndex = 232
        '
        'txtED_d
        '
        Me.txtED_d.Location = New System.Drawing.Point(241, 93)
        Me.txtED_d.MaxLength = 10
        Me.txtED_d.Name = "txtED_d"
        Me.txtED_d.Size = New System.Drawing.Size(112, 20)
        Me.txtED_d.TabIndex = 15
        '
        'txtEO_d
        '
        Me.txtEO_d.Location = New System.Drawing.Point(241, 69)
        Me.txtEO_d.MaxLength = 10
        Me.txtEO_d.Name = "txtEO_d"
        Me.txtEO_d.Size = New System.Drawing.Size(112, 20)
        Me.txtEO_d.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(8, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 16)
        Me.Label13.TabIndex = 208
        Me.Label13.Text = "PF %"
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(8, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 16)
        Me.Label14.TabIndex = 207
        Me.Label14.Text = "Estimated delivery date:"
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 16)
        Me.Label16.TabIndex = 206
        Me.Label16.Text = "PC %"
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(8, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 16)
        Me.Label17.TabIndex = 205
        Me.Label17.Text = "Estimated  order date:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnCust)
        Me.GroupBox3.Controls.Add(Me.txtName)
        Me.GroupBox3.Controls.Add(Me.txtVorname)
        Me.GroupBox3.Controls.Add(Me.txtLand)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(888, 56)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Responsible sales person"
        '
        'btnCust
        '
        Me.btnCust.Location = New System.Drawing.Point(16, 24)
        Me.btnCust.Name = "btnCust"
        Me.btnCust.Size = New System.Drawing.Size(112, 24)
        Me.btnCust.TabIndex = 22
        Me.btnCust.Text = "Contact Person"
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Location = New System.Drawing.Point(240, 24)
        Me.txtName.MaxLength = 60
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(120, 20)
        Me.txtName.TabIndex = 23
        '
        'txtVorname
        '
        Me.txtVorname.Enabled = False
        Me.txtVorname.Location = New System.Drawing.Point(432, 24)
        Me.txtVorname.MaxLength = 40
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Size = New System.Drawing.Size(120, 20)
        Me.txtVorname.TabIndex = 24
        '
        'txtLand
        '
        Me.txtLand.Enabled = False
        Me.txtLand.Location = New System.Drawing.Point(616, 24)
        Me.txtLand.MaxLength = 40
        Me.txtLand.Name = "txtLand"
        Me.txtLand.Size = New System.Drawing.Size(120, 20)
        Me.txtLand.TabIndex = 25
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(176, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 16)
        Me.Label18.TabIndex = 208
        Me.Label18.Text = "Surname"
        '
        'Label20
        '
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(560, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 206
        Me.Label20.Text = "Country"
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(368, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 16)
        Me.Label21.TabIndex = 205
        Me.Label21.Text = "Forename"
        '
        'btnKunde
        '
        Me.btnKunde.Location = New System.Drawing.Point(120, 61)
        Me.btnKunde.Name = "btnKunde"
        Me.btnKunde.Size = New System.Drawing.Size(209, 24)
        Me.btnKunde.TabIndex = 207
        Me.btnKunde.Text = "Button1"
        '
        'chkReportTracking
        '
        Me.chkReportTracking.AutoSize = True
        Me.chkReportTracking.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkReportTracking.Location = New System.Drawing.Point(379, 89)
        Me.chkReportTracking.Name = "chkReportTracking"
        Me.chkReportTracking.Size = New System.Drawing.Size(99, 17)
        Me.chkReportTracking.TabIndex = 208
        Me.chkReportTracking.Text = "Report tracking"
        '
        'btnToCust
        '
        Me.btnToCust.Location = New System.Drawing.Point(335, 61)
        Me.btnToCust.Name = "btnToCust"
        Me.btnToCust.Size = New System.Drawing.Size(33, 24)
        Me.btnToCust.TabIndex = 209
        Me.btnToCust.Text = "..."
        '
        'btnWon
        '
        Me.btnWon.Location = New System.Drawing.Point(525, 104)
        Me.btnWon.Name = "btnWon"
        Me.btnWon.Size = New System.Drawing.Size(75, 23)
        Me.btnWon.TabIndex = 210
        Me.btnWon.Text = "won"
        Me.btnWon.UseVisualStyleBackColor = True
        '
        'txtInaktiv_d
        '
        Me.txtInaktiv_d.Location = New System.Drawing.Point(16, 176)
        Me.txtInaktiv_d.MaxLength = 10
        Me.txtInaktiv_d.Name = "txtInaktiv_d"
        Me.txtInaktiv_d.Size = New System.Drawing.Size(88, 20)
        Me.txtInaktiv_d.TabIndex = 211
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(13, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 212
        Me.Label6.Text = "Inactive date"
        '
        'btnLost
        '
        Me.btnLost.Location = New System.Drawing.Point(525, 133)
        Me.btnLost.Name = "btnLost"
        Me.btnLost.Size = New System.Drawing.Size(75, 23)
        Me.btnLost.TabIndex = 213
        Me.btnLost.Text = "lost"
        Me.btnLost.UseVisualStyleBackColor = True
        '
        'btnCancelP
        '
        Me.btnCancelP.Location = New System.Drawing.Point(525, 161)
        Me.btnCancelP.Name = "btnCancelP"
        Me.btnCancelP.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelP.TabIndex = 214
        Me.btnCancelP.Text = "cancel"
        Me.btnCancelP.UseVisualStyleBackColor = True
        '
        'chkBudgetRelevant
        '
        Me.chkBudgetRelevant.AutoSize = True
        Me.chkBudgetRelevant.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBudgetRelevant.Location = New System.Drawing.Point(379, 112)
        Me.chkBudgetRelevant.Name = "chkBudgetRelevant"
        Me.chkBudgetRelevant.Size = New System.Drawing.Size(101, 17)
        Me.chkBudgetRelevant.TabIndex = 215
        Me.chkBudgetRelevant.Text = "Budget relevant"
        '
        'frmProjekt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.chkBudgetRelevant)
        Me.Controls.Add(Me.btnCancelP)
        Me.Controls.Add(Me.btnLost)
        Me.Controls.Add(Me.txtInaktiv_d)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnWon)
        Me.Controls.Add(Me.btnToCust)
        Me.Controls.Add(Me.chkReportTracking)
        Me.Controls.Add(Me.btnKunde)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cboPArt)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtProjekt_n)
        Me.Controls.Add(Me.txtStundensatz)
        Me.Controls.Add(Me.txtStunden)
        Me.Controls.Add(Me.txtProjekt)
        Me.Controls.Add(Me.txtStart_d)
        Me.Controls.Add(Me.txtBeschreibung)
        Me.Controls.Add(Me.txtFestpreis)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.tabKunde)
        Me.Controls.Add(Me.chkInaktiv)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmProjekt"
        Me.Text = "Project"
        Me.tabKunde.ResumeLayout(False)
        Me.pagStunden.ResumeLayout(False)
        Me.pagStunden.PerformLayout()
        CType(Me.grdStunden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagSpesen.ResumeLayout(False)
        Me.pagSpesen.PerformLayout()
        CType(Me.grdSpesen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagMitarbeiter.ResumeLayout(False)
        CType(Me.grdMitarbeiter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagNote.ResumeLayout(False)
        CType(Me.grdNotiz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
