<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMitarbeiter
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblBild As System.Windows.Forms.Label
    Friend WithEvents txtAdre As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents picBild As System.Windows.Forms.PictureBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEinstellungs_d As System.Windows.Forms.Label
    Friend WithEvents txtEinstellungs_d As System.Windows.Forms.TextBox
    Friend WithEvents lblPersonalnum As System.Windows.Forms.Label
    Friend WithEvents txtPersonalnum As System.Windows.Forms.TextBox
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents lblAbteilung As System.Windows.Forms.Label
    Friend WithEvents txtAbteilung As System.Windows.Forms.TextBox
    Friend WithEvents lblGehaltsgruppe As System.Windows.Forms.Label
    Friend WithEvents txtGehaltsgruppe As System.Windows.Forms.TextBox
    Friend WithEvents lblOverhead As System.Windows.Forms.Label
    Friend WithEvents txtOverhead As System.Windows.Forms.TextBox
    Friend WithEvents lblZertifizierungen As System.Windows.Forms.Label
    Friend WithEvents txtZertifizierungen As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAutokennzeichen As System.Windows.Forms.Label
    Friend WithEvents txtAutokennzeichen As System.Windows.Forms.TextBox
    Friend WithEvents lblLeasing_d As System.Windows.Forms.Label
    Friend WithEvents txtLeasing_d As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAutotyp As System.Windows.Forms.TextBox
    Friend WithEvents txtEnde_d As System.Windows.Forms.TextBox
    Friend WithEvents txtGeburtstag_d As System.Windows.Forms.TextBox
    Friend WithEvents txtGender As System.Windows.Forms.TextBox
    Friend WithEvents chkInaktiv As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdresse As System.Windows.Forms.Button
    Friend WithEvents btnUser As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnPic As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPicPath As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblBild = New System.Windows.Forms.Label()
        Me.btnAdresse = New System.Windows.Forms.Button()
        Me.txtAdre = New System.Windows.Forms.TextBox()
        Me.picBild = New System.Windows.Forms.PictureBox()
        Me.btnUser = New System.Windows.Forms.Button()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblEinstellungs_d = New System.Windows.Forms.Label()
        Me.txtEinstellungs_d = New System.Windows.Forms.TextBox()
        Me.lblPersonalnum = New System.Windows.Forms.Label()
        Me.txtPersonalnum = New System.Windows.Forms.TextBox()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.lblAbteilung = New System.Windows.Forms.Label()
        Me.txtAbteilung = New System.Windows.Forms.TextBox()
        Me.lblGehaltsgruppe = New System.Windows.Forms.Label()
        Me.txtGehaltsgruppe = New System.Windows.Forms.TextBox()
        Me.lblOverhead = New System.Windows.Forms.Label()
        Me.txtOverhead = New System.Windows.Forms.TextBox()
        Me.lblZertifizierungen = New System.Windows.Forms.Label()
        Me.txtZertifizierungen = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAutotyp = New System.Windows.Forms.TextBox()
        Me.lblAutokennzeichen = New System.Windows.Forms.Label()
        Me.txtAutokennzeichen = New System.Windows.Forms.TextBox()
        Me.lblLeasing_d = New System.Windows.Forms.Label()
        Me.txtLeasing_d = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkInaktiv = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEnde_d = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGeburtstag_d = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGender = New System.Windows.Forms.TextBox()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.btnPic = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPicPath = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBild
        '
        Me.lblBild.Location = New System.Drawing.Point(304, 8)
        Me.lblBild.Name = "lblBild"
        Me.lblBild.TabIndex = 8
        Me.lblBild.Text = "Bild"
        '
        'btnAdresse
        '
        Me.btnAdresse.Location = New System.Drawing.Point(8, 8)
        Me.btnAdresse.Name = "btnAdresse"
        Me.btnAdresse.Size = New System.Drawing.Size(88, 24)
        Me.btnAdresse.TabIndex = 118
        Me.btnAdresse.Text = "Adresse"
        '
        'txtAdre
        '
        Me.txtAdre.Enabled = False
        Me.txtAdre.Location = New System.Drawing.Point(104, 8)
        Me.txtAdre.Multiline = True
        Me.txtAdre.Name = "txtAdre"
        Me.txtAdre.Size = New System.Drawing.Size(192, 96)
        Me.txtAdre.TabIndex = 117
        Me.txtAdre.Text = ""
        '
        'picBild
        '
        Me.picBild.BackColor = System.Drawing.SystemColors.Window
        Me.picBild.Location = New System.Drawing.Point(408, 8)
        Me.picBild.Name = "picBild"
        Me.picBild.Size = New System.Drawing.Size(144, 176)
        Me.picBild.TabIndex = 119
        Me.picBild.TabStop = False
        '
        'btnUser
        '
        Me.btnUser.Location = New System.Drawing.Point(8, 112)
        Me.btnUser.Name = "btnUser"
        Me.btnUser.Size = New System.Drawing.Size(88, 24)
        Me.btnUser.TabIndex = 121
        Me.btnUser.Text = "User"
        '
        'txtUser
        '
        Me.txtUser.Enabled = False
        Me.txtUser.Location = New System.Drawing.Point(104, 112)
        Me.txtUser.Multiline = True
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(192, 96)
        Me.txtUser.TabIndex = 120
        Me.txtUser.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(616, 488)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 136
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(536, 488)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 137
        Me.btnAbbrechen.Text = "Cancel"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblEinstellungs_d)
        Me.GroupBox1.Controls.Add(Me.txtEinstellungs_d)
        Me.GroupBox1.Controls.Add(Me.lblPersonalnum)
        Me.GroupBox1.Controls.Add(Me.txtPersonalnum)
        Me.GroupBox1.Controls.Add(Me.lblPosition)
        Me.GroupBox1.Controls.Add(Me.txtPosition)
        Me.GroupBox1.Controls.Add(Me.lblAbteilung)
        Me.GroupBox1.Controls.Add(Me.txtAbteilung)
        Me.GroupBox1.Controls.Add(Me.lblGehaltsgruppe)
        Me.GroupBox1.Controls.Add(Me.txtGehaltsgruppe)
        Me.GroupBox1.Controls.Add(Me.lblOverhead)
        Me.GroupBox1.Controls.Add(Me.txtOverhead)
        Me.GroupBox1.Controls.Add(Me.lblZertifizierungen)
        Me.GroupBox1.Controls.Add(Me.txtZertifizierungen)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 208)
        Me.GroupBox1.TabIndex = 138
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employment Data"
        '
        'lblEinstellungs_d
        '
        Me.lblEinstellungs_d.Location = New System.Drawing.Point(16, 24)
        Me.lblEinstellungs_d.Name = "lblEinstellungs_d"
        Me.lblEinstellungs_d.Size = New System.Drawing.Size(96, 23)
        Me.lblEinstellungs_d.TabIndex = 24
        Me.lblEinstellungs_d.Text = "Hire Date"
        '
        'txtEinstellungs_d
        '
        Me.txtEinstellungs_d.Location = New System.Drawing.Point(112, 24)
        Me.txtEinstellungs_d.Name = "txtEinstellungs_d"
        Me.txtEinstellungs_d.Size = New System.Drawing.Size(192, 20)
        Me.txtEinstellungs_d.TabIndex = 25
        Me.txtEinstellungs_d.Text = ""
        '
        'lblPersonalnum
        '
        Me.lblPersonalnum.Location = New System.Drawing.Point(16, 48)
        Me.lblPersonalnum.Name = "lblPersonalnum"
        Me.lblPersonalnum.Size = New System.Drawing.Size(96, 23)
        Me.lblPersonalnum.TabIndex = 26
        Me.lblPersonalnum.Text = "Employee No"
        '
        'txtPersonalnum
        '
        Me.txtPersonalnum.Location = New System.Drawing.Point(112, 48)
        Me.txtPersonalnum.MaxLength = 40
        Me.txtPersonalnum.Name = "txtPersonalnum"
        Me.txtPersonalnum.Size = New System.Drawing.Size(192, 20)
        Me.txtPersonalnum.TabIndex = 27
        Me.txtPersonalnum.Text = ""
        '
        'lblPosition
        '
        Me.lblPosition.Location = New System.Drawing.Point(16, 72)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(96, 23)
        Me.lblPosition.TabIndex = 28
        Me.lblPosition.Text = "Position"
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(112, 72)
        Me.txtPosition.MaxLength = 40
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(192, 20)
        Me.txtPosition.TabIndex = 29
        Me.txtPosition.Text = ""
        '
        'lblAbteilung
        '
        Me.lblAbteilung.Location = New System.Drawing.Point(16, 96)
        Me.lblAbteilung.Name = "lblAbteilung"
        Me.lblAbteilung.Size = New System.Drawing.Size(96, 23)
        Me.lblAbteilung.TabIndex = 30
        Me.lblAbteilung.Text = "Department"
        '
        'txtAbteilung
        '
        Me.txtAbteilung.Location = New System.Drawing.Point(112, 96)
        Me.txtAbteilung.MaxLength = 40
        Me.txtAbteilung.Name = "txtAbteilung"
        Me.txtAbteilung.Size = New System.Drawing.Size(192, 20)
        Me.txtAbteilung.TabIndex = 31
        Me.txtAbteilung.Text = ""
        '
        'lblGehaltsgruppe
        '
        Me.lblGehaltsgruppe.Location = New System.Drawing.Point(16, 120)
        Me.lblGehaltsgruppe.Name = "lblGehaltsgruppe"
        Me.lblGehaltsgruppe.Size = New System.Drawing.Size(96, 23)
        Me.lblGehaltsgruppe.TabIndex = 32
        Me.lblGehaltsgruppe.Text = "Salary Group"
        '
        'txtGehaltsgruppe
        '
        Me.txtGehaltsgruppe.Location = New System.Drawing.Point(112, 120)
        Me.txtGehaltsgruppe.MaxLength = 40
        Me.txtGehaltsgruppe.Name = "txtGehaltsgruppe"
        Me.txtGehaltsgruppe.Size = New System.Drawing.Size(192, 20)
        Me.txtGehaltsgruppe.TabIndex = 33
        Me.txtGehaltsgruppe.Text = ""
        '
        'lblOverhead
        '
        Me.lblOverhead.Location = New System.Drawing.Point(16, 144)
        Me.lblOverhead.Name = "lblOverhead"
        Me.lblOverhead.Size = New System.Drawing.Size(96, 23)
        Me.lblOverhead.TabIndex = 34
        Me.lblOverhead.Text = "Overhead Rate"
        '
        'txtOverhead
        '
        Me.txtOverhead.Location = New System.Drawing.Point(112, 144)
        Me.txtOverhead.MaxLength = 40
        Me.txtOverhead.Name = "txtOverhead"
        Me.txtOverhead.Size = New System.Drawing.Size(192, 20)
        Me.txtOverhead.TabIndex = 35
        Me.txtOverhead.Text = ""
        '
        'lblZertifizierungen
        '
        Me.lblZertifizierungen.Location = New System.Drawing.Point(16, 168)
        Me.lblZertifizierungen.Name = "lblZertifizierungen"
        Me.lblZertifizierungen.Size = New System.Drawing.Size(96, 23)
        Me.lblZertifizierungen.TabIndex = 36
        Me.lblZertifizierungen.Text = "Certification"
        '
        'txtZertifizierungen
        '
        Me.txtZertifizierungen.Location = New System.Drawing.Point(112, 168)
        Me.txtZertifizierungen.MaxLength = 250
        Me.txtZertifizierungen.Name = "txtZertifizierungen"
        Me.txtZertifizierungen.Size = New System.Drawing.Size(192, 20)
        Me.txtZertifizierungen.TabIndex = 37
        Me.txtZertifizierungen.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtAutotyp)
        Me.GroupBox2.Controls.Add(Me.lblAutokennzeichen)
        Me.GroupBox2.Controls.Add(Me.txtAutokennzeichen)
        Me.GroupBox2.Controls.Add(Me.lblLeasing_d)
        Me.GroupBox2.Controls.Add(Me.txtLeasing_d)
        Me.GroupBox2.Location = New System.Drawing.Point(368, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 112)
        Me.GroupBox2.TabIndex = 139
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Company Car Data"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Car type"
        '
        'txtAutotyp
        '
        Me.txtAutotyp.Location = New System.Drawing.Point(112, 72)
        Me.txtAutotyp.Name = "txtAutotyp"
        Me.txtAutotyp.Size = New System.Drawing.Size(192, 20)
        Me.txtAutotyp.TabIndex = 33
        Me.txtAutotyp.Text = ""
        '
        'lblAutokennzeichen
        '
        Me.lblAutokennzeichen.Location = New System.Drawing.Point(16, 24)
        Me.lblAutokennzeichen.Name = "lblAutokennzeichen"
        Me.lblAutokennzeichen.Size = New System.Drawing.Size(96, 23)
        Me.lblAutokennzeichen.TabIndex = 28
        Me.lblAutokennzeichen.Text = "License plate"
        '
        'txtAutokennzeichen
        '
        Me.txtAutokennzeichen.Location = New System.Drawing.Point(112, 24)
        Me.txtAutokennzeichen.MaxLength = 20
        Me.txtAutokennzeichen.Name = "txtAutokennzeichen"
        Me.txtAutokennzeichen.Size = New System.Drawing.Size(192, 20)
        Me.txtAutokennzeichen.TabIndex = 29
        Me.txtAutokennzeichen.Text = ""
        '
        'lblLeasing_d
        '
        Me.lblLeasing_d.Location = New System.Drawing.Point(16, 48)
        Me.lblLeasing_d.Name = "lblLeasing_d"
        Me.lblLeasing_d.Size = New System.Drawing.Size(96, 23)
        Me.lblLeasing_d.TabIndex = 30
        Me.lblLeasing_d.Text = "Leasing date"
        '
        'txtLeasing_d
        '
        Me.txtLeasing_d.Location = New System.Drawing.Point(112, 48)
        Me.txtLeasing_d.Name = "txtLeasing_d"
        Me.txtLeasing_d.Size = New System.Drawing.Size(192, 20)
        Me.txtLeasing_d.TabIndex = 31
        Me.txtLeasing_d.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkInaktiv)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtEnde_d)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtGeburtstag_d)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtGender)
        Me.GroupBox3.Location = New System.Drawing.Point(368, 336)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(328, 136)
        Me.GroupBox3.TabIndex = 140
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Personal Data"
        '
        'chkInaktiv
        '
        Me.chkInaktiv.Location = New System.Drawing.Point(112, 104)
        Me.chkInaktiv.Name = "chkInaktiv"
        Me.chkInaktiv.Size = New System.Drawing.Size(112, 16)
        Me.chkInaktiv.TabIndex = 34
        Me.chkInaktiv.Text = "Inaktiv"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "End Date"
        '
        'txtEnde_d
        '
        Me.txtEnde_d.Location = New System.Drawing.Point(112, 72)
        Me.txtEnde_d.Name = "txtEnde_d"
        Me.txtEnde_d.Size = New System.Drawing.Size(192, 20)
        Me.txtEnde_d.TabIndex = 33
        Me.txtEnde_d.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 23)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Birth date"
        '
        'txtGeburtstag_d
        '
        Me.txtGeburtstag_d.Location = New System.Drawing.Point(112, 24)
        Me.txtGeburtstag_d.MaxLength = 20
        Me.txtGeburtstag_d.Name = "txtGeburtstag_d"
        Me.txtGeburtstag_d.Size = New System.Drawing.Size(192, 20)
        Me.txtGeburtstag_d.TabIndex = 29
        Me.txtGeburtstag_d.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 23)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Gender"
        '
        'txtGender
        '
        Me.txtGender.Location = New System.Drawing.Point(112, 48)
        Me.txtGender.Name = "txtGender"
        Me.txtGender.Size = New System.Drawing.Size(192, 20)
        Me.txtGender.TabIndex = 31
        Me.txtGender.Text = ""
        '
        'btnPic
        '
        Me.btnPic.Location = New System.Drawing.Point(304, 32)
        Me.btnPic.Name = "btnPic"
        Me.btnPic.Size = New System.Drawing.Size(88, 24)
        Me.btnPic.TabIndex = 141
        Me.btnPic.Text = "Search Picture"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(304, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 23)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "Picture Path"
        '
        'txtPicPath
        '
        Me.txtPicPath.Location = New System.Drawing.Point(408, 192)
        Me.txtPicPath.MaxLength = 32767
        Me.txtPicPath.Name = "txtPicPath"
        Me.txtPicPath.Size = New System.Drawing.Size(184, 20)
        Me.txtPicPath.TabIndex = 143
        Me.txtPicPath.Text = ""
        '
        'frmMitarbeiter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(720, 533)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPicPath)
        Me.Controls.Add(Me.btnPic)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnUser)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.picBild)
        Me.Controls.Add(Me.btnAdresse)
        Me.Controls.Add(Me.txtAdre)
        Me.Controls.Add(Me.lblBild)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "frmMitarbeiter"
        Me.Text = "Employee"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
