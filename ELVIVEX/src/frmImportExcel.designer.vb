<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExcel
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpFirma = New System.Windows.Forms.GroupBox()
        Me.cboFStdAnrede = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cboFOrt = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkFInfoMail = New System.Windows.Forms.CheckBox()
        Me.cboFKundenummer = New System.Windows.Forms.ComboBox()
        Me.cboFWeb = New System.Windows.Forms.ComboBox()
        Me.cboFMobil = New System.Windows.Forms.ComboBox()
        Me.cboFFax = New System.Windows.Forms.ComboBox()
        Me.cboFLand = New System.Windows.Forms.ComboBox()
        Me.cboFPosition = New System.Windows.Forms.ComboBox()
        Me.cboFGeburtstag = New System.Windows.Forms.ComboBox()
        Me.cboFVorname = New System.Windows.Forms.ComboBox()
        Me.cboFTitel = New System.Windows.Forms.ComboBox()
        Me.cboFInfo = New System.Windows.Forms.ComboBox()
        Me.cboFEmail = New System.Windows.Forms.ComboBox()
        Me.cboFTel2 = New System.Windows.Forms.ComboBox()
        Me.cboFTel = New System.Windows.Forms.ComboBox()
        Me.cboFPLZ = New System.Windows.Forms.ComboBox()
        Me.cboFStrasse = New System.Windows.Forms.ComboBox()
        Me.cboFAbteilung = New System.Windows.Forms.ComboBox()
        Me.cboFFirma2 = New System.Windows.Forms.ComboBox()
        Me.cboFName = New System.Windows.Forms.ComboBox()
        Me.cboFAnrede = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFortschritt = New System.Windows.Forms.Label()
        Me.lblKenSel = New System.Windows.Forms.Label()
        Me.lblKenType = New System.Windows.Forms.Label()
        Me.cboKenSel = New System.Windows.Forms.ComboBox()
        Me.cboKenType = New System.Windows.Forms.ComboBox()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.chkSubadre = New System.Windows.Forms.CheckBox()
        Me.chkEbene = New System.Windows.Forms.CheckBox()
        Me.cboSubAdre = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.grpSubAdre = New System.Windows.Forms.GroupBox()
        Me.cboSStdAnrede = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cboSOrt = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkSInfoMail = New System.Windows.Forms.CheckBox()
        Me.cboSKundenummer = New System.Windows.Forms.ComboBox()
        Me.cboSWeb = New System.Windows.Forms.ComboBox()
        Me.cboSMobil = New System.Windows.Forms.ComboBox()
        Me.cboSFax = New System.Windows.Forms.ComboBox()
        Me.cboSLand = New System.Windows.Forms.ComboBox()
        Me.cboSPosition = New System.Windows.Forms.ComboBox()
        Me.cboSGeburtstag = New System.Windows.Forms.ComboBox()
        Me.cboSVorname = New System.Windows.Forms.ComboBox()
        Me.cboSTitel = New System.Windows.Forms.ComboBox()
        Me.cboSInfo = New System.Windows.Forms.ComboBox()
        Me.cboSEmail = New System.Windows.Forms.ComboBox()
        Me.cboSTel2 = New System.Windows.Forms.ComboBox()
        Me.cboSTel = New System.Windows.Forms.ComboBox()
        Me.cboSPLZ = New System.Windows.Forms.ComboBox()
        Me.cboSStrasse = New System.Windows.Forms.ComboBox()
        Me.cboSAbteilung = New System.Windows.Forms.ComboBox()
        Me.cboSFirma2 = New System.Windows.Forms.ComboBox()
        Me.cboSName = New System.Windows.Forms.ComboBox()
        Me.cboSAnrede = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.grpFirma.SuspendLayout()
        Me.grpSubAdre.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpFirma
        '
        Me.grpFirma.Controls.Add(Me.cboFStdAnrede)
        Me.grpFirma.Controls.Add(Me.Label42)
        Me.grpFirma.Controls.Add(Me.cboFOrt)
        Me.grpFirma.Controls.Add(Me.Label11)
        Me.grpFirma.Controls.Add(Me.chkFInfoMail)
        Me.grpFirma.Controls.Add(Me.cboFKundenummer)
        Me.grpFirma.Controls.Add(Me.cboFWeb)
        Me.grpFirma.Controls.Add(Me.cboFMobil)
        Me.grpFirma.Controls.Add(Me.cboFFax)
        Me.grpFirma.Controls.Add(Me.cboFLand)
        Me.grpFirma.Controls.Add(Me.cboFPosition)
        Me.grpFirma.Controls.Add(Me.cboFGeburtstag)
        Me.grpFirma.Controls.Add(Me.cboFVorname)
        Me.grpFirma.Controls.Add(Me.cboFTitel)
        Me.grpFirma.Controls.Add(Me.cboFInfo)
        Me.grpFirma.Controls.Add(Me.cboFEmail)
        Me.grpFirma.Controls.Add(Me.cboFTel2)
        Me.grpFirma.Controls.Add(Me.cboFTel)
        Me.grpFirma.Controls.Add(Me.cboFPLZ)
        Me.grpFirma.Controls.Add(Me.cboFStrasse)
        Me.grpFirma.Controls.Add(Me.cboFAbteilung)
        Me.grpFirma.Controls.Add(Me.cboFFirma2)
        Me.grpFirma.Controls.Add(Me.cboFName)
        Me.grpFirma.Controls.Add(Me.cboFAnrede)
        Me.grpFirma.Controls.Add(Me.Label16)
        Me.grpFirma.Controls.Add(Me.Label19)
        Me.grpFirma.Controls.Add(Me.Label7)
        Me.grpFirma.Controls.Add(Me.Label13)
        Me.grpFirma.Controls.Add(Me.Label12)
        Me.grpFirma.Controls.Add(Me.Label10)
        Me.grpFirma.Controls.Add(Me.Label21)
        Me.grpFirma.Controls.Add(Me.Label18)
        Me.grpFirma.Controls.Add(Me.Label9)
        Me.grpFirma.Controls.Add(Me.Label24)
        Me.grpFirma.Controls.Add(Me.Label8)
        Me.grpFirma.Controls.Add(Me.Label14)
        Me.grpFirma.Controls.Add(Me.Label4)
        Me.grpFirma.Controls.Add(Me.Label15)
        Me.grpFirma.Controls.Add(Me.Label6)
        Me.grpFirma.Controls.Add(Me.Label5)
        Me.grpFirma.Controls.Add(Me.Label3)
        Me.grpFirma.Controls.Add(Me.Label2)
        Me.grpFirma.Controls.Add(Me.Label1)
        Me.grpFirma.Location = New System.Drawing.Point(8, 8)
        Me.grpFirma.Name = "grpFirma"
        Me.grpFirma.Size = New System.Drawing.Size(624, 272)
        Me.grpFirma.TabIndex = 146
        Me.grpFirma.TabStop = False
        Me.grpFirma.Text = "Firma"
        '
        'cboFStdAnrede
        '
        Me.cboFStdAnrede.Location = New System.Drawing.Point(512, 64)
        Me.cboFStdAnrede.Name = "cboFStdAnrede"
        Me.cboFStdAnrede.Size = New System.Drawing.Size(104, 21)
        Me.cboFStdAnrede.TabIndex = 189
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(512, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(104, 32)
        Me.Label42.TabIndex = 188
        Me.Label42.Text = "Standardanrede falls Anrede leer"
        '
        'cboFOrt
        '
        Me.cboFOrt.Location = New System.Drawing.Point(96, 168)
        Me.cboFOrt.Name = "cboFOrt"
        Me.cboFOrt.Size = New System.Drawing.Size(121, 21)
        Me.cboFOrt.TabIndex = 187
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 186
        Me.Label11.Text = "Ort"
        '
        'chkFInfoMail
        '
        Me.chkFInfoMail.Location = New System.Drawing.Point(512, 232)
        Me.chkFInfoMail.Name = "chkFInfoMail"
        Me.chkFInfoMail.Size = New System.Drawing.Size(88, 24)
        Me.chkFInfoMail.TabIndex = 185
        Me.chkFInfoMail.Text = "Info Mail"
        '
        'cboFKundenummer
        '
        Me.cboFKundenummer.Location = New System.Drawing.Point(368, 216)
        Me.cboFKundenummer.Name = "cboFKundenummer"
        Me.cboFKundenummer.Size = New System.Drawing.Size(121, 21)
        Me.cboFKundenummer.TabIndex = 184
        '
        'cboFWeb
        '
        Me.cboFWeb.Location = New System.Drawing.Point(368, 192)
        Me.cboFWeb.Name = "cboFWeb"
        Me.cboFWeb.Size = New System.Drawing.Size(121, 21)
        Me.cboFWeb.TabIndex = 183
        '
        'cboFMobil
        '
        Me.cboFMobil.Location = New System.Drawing.Point(368, 168)
        Me.cboFMobil.Name = "cboFMobil"
        Me.cboFMobil.Size = New System.Drawing.Size(121, 21)
        Me.cboFMobil.TabIndex = 182
        '
        'cboFFax
        '
        Me.cboFFax.Location = New System.Drawing.Point(368, 144)
        Me.cboFFax.Name = "cboFFax"
        Me.cboFFax.Size = New System.Drawing.Size(121, 21)
        Me.cboFFax.TabIndex = 181
        '
        'cboFLand
        '
        Me.cboFLand.Location = New System.Drawing.Point(368, 120)
        Me.cboFLand.Name = "cboFLand"
        Me.cboFLand.Size = New System.Drawing.Size(121, 21)
        Me.cboFLand.TabIndex = 180
        '
        'cboFPosition
        '
        Me.cboFPosition.Location = New System.Drawing.Point(368, 96)
        Me.cboFPosition.Name = "cboFPosition"
        Me.cboFPosition.Size = New System.Drawing.Size(121, 21)
        Me.cboFPosition.TabIndex = 178
        '
        'cboFGeburtstag
        '
        Me.cboFGeburtstag.Location = New System.Drawing.Point(368, 72)
        Me.cboFGeburtstag.Name = "cboFGeburtstag"
        Me.cboFGeburtstag.Size = New System.Drawing.Size(121, 21)
        Me.cboFGeburtstag.TabIndex = 177
        '
        'cboFVorname
        '
        Me.cboFVorname.Location = New System.Drawing.Point(368, 48)
        Me.cboFVorname.Name = "cboFVorname"
        Me.cboFVorname.Size = New System.Drawing.Size(121, 21)
        Me.cboFVorname.TabIndex = 176
        '
        'cboFTitel
        '
        Me.cboFTitel.Location = New System.Drawing.Point(368, 24)
        Me.cboFTitel.Name = "cboFTitel"
        Me.cboFTitel.Size = New System.Drawing.Size(121, 21)
        Me.cboFTitel.TabIndex = 175
        '
        'cboFInfo
        '
        Me.cboFInfo.Location = New System.Drawing.Point(368, 240)
        Me.cboFInfo.Name = "cboFInfo"
        Me.cboFInfo.Size = New System.Drawing.Size(121, 21)
        Me.cboFInfo.TabIndex = 174
        '
        'cboFEmail
        '
        Me.cboFEmail.Location = New System.Drawing.Point(96, 240)
        Me.cboFEmail.Name = "cboFEmail"
        Me.cboFEmail.Size = New System.Drawing.Size(121, 21)
        Me.cboFEmail.TabIndex = 173
        '
        'cboFTel2
        '
        Me.cboFTel2.Location = New System.Drawing.Point(96, 216)
        Me.cboFTel2.Name = "cboFTel2"
        Me.cboFTel2.Size = New System.Drawing.Size(121, 21)
        Me.cboFTel2.TabIndex = 172
        '
        'cboFTel
        '
        Me.cboFTel.Location = New System.Drawing.Point(96, 192)
        Me.cboFTel.Name = "cboFTel"
        Me.cboFTel.Size = New System.Drawing.Size(121, 21)
        Me.cboFTel.TabIndex = 171
        '
        'cboFPLZ
        '
        Me.cboFPLZ.Location = New System.Drawing.Point(96, 144)
        Me.cboFPLZ.Name = "cboFPLZ"
        Me.cboFPLZ.Size = New System.Drawing.Size(121, 21)
        Me.cboFPLZ.TabIndex = 170
        '
        'cboFStrasse
        '
        Me.cboFStrasse.Location = New System.Drawing.Point(96, 120)
        Me.cboFStrasse.Name = "cboFStrasse"
        Me.cboFStrasse.Size = New System.Drawing.Size(121, 21)
        Me.cboFStrasse.TabIndex = 169
        '
        'cboFAbteilung
        '
        Me.cboFAbteilung.Location = New System.Drawing.Point(96, 96)
        Me.cboFAbteilung.Name = "cboFAbteilung"
        Me.cboFAbteilung.Size = New System.Drawing.Size(121, 21)
        Me.cboFAbteilung.TabIndex = 168
        '
        'cboFFirma2
        '
        Me.cboFFirma2.Location = New System.Drawing.Point(96, 72)
        Me.cboFFirma2.Name = "cboFFirma2"
        Me.cboFFirma2.Size = New System.Drawing.Size(121, 21)
        Me.cboFFirma2.TabIndex = 167
        '
        'cboFName
        '
        Me.cboFName.Location = New System.Drawing.Point(96, 48)
        Me.cboFName.Name = "cboFName"
        Me.cboFName.Size = New System.Drawing.Size(121, 21)
        Me.cboFName.TabIndex = 166
        '
        'cboFAnrede
        '
        Me.cboFAnrede.Location = New System.Drawing.Point(96, 24)
        Me.cboFAnrede.Name = "cboFAnrede"
        Me.cboFAnrede.Size = New System.Drawing.Size(121, 21)
        Me.cboFAnrede.TabIndex = 165
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(256, 216)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 16)
        Me.Label16.TabIndex = 164
        Me.Label16.Text = "Kundennummer"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(256, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 16)
        Me.Label19.TabIndex = 163
        Me.Label19.Text = "Titel"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(256, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 162
        Me.Label7.Text = "Website"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(256, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 161
        Me.Label13.Text = "Position"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(256, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 160
        Me.Label12.Text = "Mobil"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(256, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 159
        Me.Label10.Text = "Geburtstag"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(256, 120)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 16)
        Me.Label21.TabIndex = 158
        Me.Label21.Text = "Land"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(256, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 157
        Me.Label18.Text = "Vorname"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(256, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 156
        Me.Label9.Text = "Telefax"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(256, 245)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 155
        Me.Label24.Text = "Info"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(24, 248)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "Email"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(24, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 153
        Me.Label14.Text = "Abteilung"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 152
        Me.Label4.Text = "Firma 2"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 151
        Me.Label15.Text = "Anrede"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 150
        Me.Label6.Text = "Straße"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "PLZ"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Telefon"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Telefon2"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "Name/Firma"
        '
        'lblFortschritt
        '
        Me.lblFortschritt.Location = New System.Drawing.Point(640, 456)
        Me.lblFortschritt.Name = "lblFortschritt"
        Me.lblFortschritt.Size = New System.Drawing.Size(272, 23)
        Me.lblFortschritt.TabIndex = 151
        '
        'lblKenSel
        '
        Me.lblKenSel.Location = New System.Drawing.Point(640, 376)
        Me.lblKenSel.Name = "lblKenSel"
        Me.lblKenSel.Size = New System.Drawing.Size(80, 23)
        Me.lblKenSel.TabIndex = 150
        Me.lblKenSel.Text = "Auswahl"
        '
        'lblKenType
        '
        Me.lblKenType.Location = New System.Drawing.Point(640, 352)
        Me.lblKenType.Name = "lblKenType"
        Me.lblKenType.Size = New System.Drawing.Size(104, 23)
        Me.lblKenType.TabIndex = 149
        Me.lblKenType.Text = "Kennzeichentyp"
        '
        'cboKenSel
        '
        Me.cboKenSel.Location = New System.Drawing.Point(744, 376)
        Me.cboKenSel.Name = "cboKenSel"
        Me.cboKenSel.Size = New System.Drawing.Size(168, 21)
        Me.cboKenSel.TabIndex = 148
        '
        'cboKenType
        '
        Me.cboKenType.Location = New System.Drawing.Point(744, 352)
        Me.cboKenType.Name = "cboKenType"
        Me.cboKenType.Size = New System.Drawing.Size(168, 21)
        Me.cboKenType.TabIndex = 147
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(792, 568)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(112, 23)
        Me.btnAbbrechen.TabIndex = 153
        Me.btnAbbrechen.Text = "Schliessen"
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.Location = New System.Drawing.Point(792, 536)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(112, 23)
        Me.btnStart.TabIndex = 152
        Me.btnStart.Text = "Start"
        '
        'chkSubadre
        '
        Me.chkSubadre.Location = New System.Drawing.Point(16, 285)
        Me.chkSubadre.Name = "chkSubadre"
        Me.chkSubadre.Size = New System.Drawing.Size(152, 24)
        Me.chkSubadre.TabIndex = 154
        Me.chkSubadre.Text = "Subadresse anlegen falls"
        '
        'chkEbene
        '
        Me.chkEbene.Checked = True
        Me.chkEbene.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEbene.Location = New System.Drawing.Point(640, 408)
        Me.chkEbene.Name = "chkEbene"
        Me.chkEbene.Size = New System.Drawing.Size(272, 24)
        Me.chkEbene.TabIndex = 156
        Me.chkEbene.Text = "Kennzeichen nur auf unterster Ebene"
        '
        'cboSubAdre
        '
        Me.cboSubAdre.Location = New System.Drawing.Point(168, 288)
        Me.cboSubAdre.Name = "cboSubAdre"
        Me.cboSubAdre.Size = New System.Drawing.Size(121, 21)
        Me.cboSubAdre.TabIndex = 174
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(304, 290)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 19)
        Me.Label17.TabIndex = 175
        Me.Label17.Text = "gefüllt"
        '
        'grpSubAdre
        '
        Me.grpSubAdre.Controls.Add(Me.cboSStdAnrede)
        Me.grpSubAdre.Controls.Add(Me.Label43)
        Me.grpSubAdre.Controls.Add(Me.cboSOrt)
        Me.grpSubAdre.Controls.Add(Me.Label20)
        Me.grpSubAdre.Controls.Add(Me.chkSInfoMail)
        Me.grpSubAdre.Controls.Add(Me.cboSKundenummer)
        Me.grpSubAdre.Controls.Add(Me.cboSWeb)
        Me.grpSubAdre.Controls.Add(Me.cboSMobil)
        Me.grpSubAdre.Controls.Add(Me.cboSFax)
        Me.grpSubAdre.Controls.Add(Me.cboSLand)
        Me.grpSubAdre.Controls.Add(Me.cboSPosition)
        Me.grpSubAdre.Controls.Add(Me.cboSGeburtstag)
        Me.grpSubAdre.Controls.Add(Me.cboSVorname)
        Me.grpSubAdre.Controls.Add(Me.cboSTitel)
        Me.grpSubAdre.Controls.Add(Me.cboSInfo)
        Me.grpSubAdre.Controls.Add(Me.cboSEmail)
        Me.grpSubAdre.Controls.Add(Me.cboSTel2)
        Me.grpSubAdre.Controls.Add(Me.cboSTel)
        Me.grpSubAdre.Controls.Add(Me.cboSPLZ)
        Me.grpSubAdre.Controls.Add(Me.cboSStrasse)
        Me.grpSubAdre.Controls.Add(Me.cboSAbteilung)
        Me.grpSubAdre.Controls.Add(Me.cboSFirma2)
        Me.grpSubAdre.Controls.Add(Me.cboSName)
        Me.grpSubAdre.Controls.Add(Me.cboSAnrede)
        Me.grpSubAdre.Controls.Add(Me.Label22)
        Me.grpSubAdre.Controls.Add(Me.Label23)
        Me.grpSubAdre.Controls.Add(Me.Label25)
        Me.grpSubAdre.Controls.Add(Me.Label26)
        Me.grpSubAdre.Controls.Add(Me.Label27)
        Me.grpSubAdre.Controls.Add(Me.Label28)
        Me.grpSubAdre.Controls.Add(Me.Label29)
        Me.grpSubAdre.Controls.Add(Me.Label30)
        Me.grpSubAdre.Controls.Add(Me.Label31)
        Me.grpSubAdre.Controls.Add(Me.Label32)
        Me.grpSubAdre.Controls.Add(Me.Label33)
        Me.grpSubAdre.Controls.Add(Me.Label34)
        Me.grpSubAdre.Controls.Add(Me.Label35)
        Me.grpSubAdre.Controls.Add(Me.Label36)
        Me.grpSubAdre.Controls.Add(Me.Label37)
        Me.grpSubAdre.Controls.Add(Me.Label38)
        Me.grpSubAdre.Controls.Add(Me.Label39)
        Me.grpSubAdre.Controls.Add(Me.Label40)
        Me.grpSubAdre.Controls.Add(Me.Label41)
        Me.grpSubAdre.Enabled = False
        Me.grpSubAdre.Location = New System.Drawing.Point(8, 320)
        Me.grpSubAdre.Name = "grpSubAdre"
        Me.grpSubAdre.Size = New System.Drawing.Size(624, 272)
        Me.grpSubAdre.TabIndex = 188
        Me.grpSubAdre.TabStop = False
        Me.grpSubAdre.Text = "Subadresse"
        '
        'cboSStdAnrede
        '
        Me.cboSStdAnrede.Location = New System.Drawing.Point(504, 56)
        Me.cboSStdAnrede.Name = "cboSStdAnrede"
        Me.cboSStdAnrede.Size = New System.Drawing.Size(104, 21)
        Me.cboSStdAnrede.TabIndex = 191
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(504, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(104, 32)
        Me.Label43.TabIndex = 190
        Me.Label43.Text = "Standardanrede falls Anrede leer"
        '
        'cboSOrt
        '
        Me.cboSOrt.Location = New System.Drawing.Point(96, 168)
        Me.cboSOrt.Name = "cboSOrt"
        Me.cboSOrt.Size = New System.Drawing.Size(121, 21)
        Me.cboSOrt.TabIndex = 187
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(24, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 16)
        Me.Label20.TabIndex = 186
        Me.Label20.Text = "Ort"
        '
        'chkSInfoMail
        '
        Me.chkSInfoMail.Checked = True
        Me.chkSInfoMail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSInfoMail.Location = New System.Drawing.Point(512, 232)
        Me.chkSInfoMail.Name = "chkSInfoMail"
        Me.chkSInfoMail.Size = New System.Drawing.Size(88, 24)
        Me.chkSInfoMail.TabIndex = 185
        Me.chkSInfoMail.Text = "Info Mail"
        '
        'cboSKundenummer
        '
        Me.cboSKundenummer.Location = New System.Drawing.Point(368, 216)
        Me.cboSKundenummer.Name = "cboSKundenummer"
        Me.cboSKundenummer.Size = New System.Drawing.Size(121, 21)
        Me.cboSKundenummer.TabIndex = 184
        '
        'cboSWeb
        '
        Me.cboSWeb.Location = New System.Drawing.Point(368, 192)
        Me.cboSWeb.Name = "cboSWeb"
        Me.cboSWeb.Size = New System.Drawing.Size(121, 21)
        Me.cboSWeb.TabIndex = 183
        '
        'cboSMobil
        '
        Me.cboSMobil.Location = New System.Drawing.Point(368, 168)
        Me.cboSMobil.Name = "cboSMobil"
        Me.cboSMobil.Size = New System.Drawing.Size(121, 21)
        Me.cboSMobil.TabIndex = 182
        '
        'cboSFax
        '
        Me.cboSFax.Location = New System.Drawing.Point(368, 144)
        Me.cboSFax.Name = "cboSFax"
        Me.cboSFax.Size = New System.Drawing.Size(121, 21)
        Me.cboSFax.TabIndex = 181
        '
        'cboSLand
        '
        Me.cboSLand.Location = New System.Drawing.Point(368, 120)
        Me.cboSLand.Name = "cboSLand"
        Me.cboSLand.Size = New System.Drawing.Size(121, 21)
        Me.cboSLand.TabIndex = 180
        '
        'cboSPosition
        '
        Me.cboSPosition.Location = New System.Drawing.Point(368, 96)
        Me.cboSPosition.Name = "cboSPosition"
        Me.cboSPosition.Size = New System.Drawing.Size(121, 21)
        Me.cboSPosition.TabIndex = 178
        '
        'cboSGeburtstag
        '
        Me.cboSGeburtstag.Location = New System.Drawing.Point(368, 72)
        Me.cboSGeburtstag.Name = "cboSGeburtstag"
        Me.cboSGeburtstag.Size = New System.Drawing.Size(121, 21)
        Me.cboSGeburtstag.TabIndex = 177
        '
        'cboSVorname
        '
        Me.cboSVorname.Location = New System.Drawing.Point(368, 48)
        Me.cboSVorname.Name = "cboSVorname"
        Me.cboSVorname.Size = New System.Drawing.Size(121, 21)
        Me.cboSVorname.TabIndex = 176
        '
        'cboSTitel
        '
        Me.cboSTitel.Location = New System.Drawing.Point(368, 24)
        Me.cboSTitel.Name = "cboSTitel"
        Me.cboSTitel.Size = New System.Drawing.Size(121, 21)
        Me.cboSTitel.TabIndex = 175
        '
        'cboSInfo
        '
        Me.cboSInfo.Location = New System.Drawing.Point(368, 240)
        Me.cboSInfo.Name = "cboSInfo"
        Me.cboSInfo.Size = New System.Drawing.Size(121, 21)
        Me.cboSInfo.TabIndex = 174
        '
        'cboSEmail
        '
        Me.cboSEmail.Location = New System.Drawing.Point(96, 240)
        Me.cboSEmail.Name = "cboSEmail"
        Me.cboSEmail.Size = New System.Drawing.Size(121, 21)
        Me.cboSEmail.TabIndex = 173
        '
        'cboSTel2
        '
        Me.cboSTel2.Location = New System.Drawing.Point(96, 216)
        Me.cboSTel2.Name = "cboSTel2"
        Me.cboSTel2.Size = New System.Drawing.Size(121, 21)
        Me.cboSTel2.TabIndex = 172
        '
        'cboSTel
        '
        Me.cboSTel.Location = New System.Drawing.Point(96, 192)
        Me.cboSTel.Name = "cboSTel"
        Me.cboSTel.Size = New System.Drawing.Size(121, 21)
        Me.cboSTel.TabIndex = 171
        '
        'cboSPLZ
        '
        Me.cboSPLZ.Location = New System.Drawing.Point(96, 144)
        Me.cboSPLZ.Name = "cboSPLZ"
        Me.cboSPLZ.Size = New System.Drawing.Size(121, 21)
        Me.cboSPLZ.TabIndex = 170
        '
        'cboSStrasse
        '
        Me.cboSStrasse.Location = New System.Drawing.Point(96, 120)
        Me.cboSStrasse.Name = "cboSStrasse"
        Me.cboSStrasse.Size = New System.Drawing.Size(121, 21)
        Me.cboSStrasse.TabIndex = 169
        '
        'cboSAbteilung
        '
        Me.cboSAbteilung.Location = New System.Drawing.Point(96, 96)
        Me.cboSAbteilung.Name = "cboSAbteilung"
        Me.cboSAbteilung.Size = New System.Drawing.Size(121, 21)
        Me.cboSAbteilung.TabIndex = 168
        '
        'cboSFirma2
        '
        Me.cboSFirma2.Location = New System.Drawing.Point(96, 72)
        Me.cboSFirma2.Name = "cboSFirma2"
        Me.cboSFirma2.Size = New System.Drawing.Size(121, 21)
        Me.cboSFirma2.TabIndex = 167
        '
        'cboSName
        '
        Me.cboSName.Location = New System.Drawing.Point(96, 48)
        Me.cboSName.Name = "cboSName"
        Me.cboSName.Size = New System.Drawing.Size(121, 21)
        Me.cboSName.TabIndex = 166
        '
        'cboSAnrede
        '
        Me.cboSAnrede.Location = New System.Drawing.Point(96, 24)
        Me.cboSAnrede.Name = "cboSAnrede"
        Me.cboSAnrede.Size = New System.Drawing.Size(121, 21)
        Me.cboSAnrede.TabIndex = 165
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(256, 216)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 16)
        Me.Label22.TabIndex = 164
        Me.Label22.Text = "Kundennummer"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(256, 29)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 16)
        Me.Label23.TabIndex = 163
        Me.Label23.Text = "Titel"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(256, 192)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 16)
        Me.Label25.TabIndex = 162
        Me.Label25.Text = "Website"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(256, 101)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 161
        Me.Label26.Text = "Position"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(256, 168)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 16)
        Me.Label27.TabIndex = 160
        Me.Label27.Text = "Mobil"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(256, 77)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 16)
        Me.Label28.TabIndex = 159
        Me.Label28.Text = "Geburtstag"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(256, 120)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 16)
        Me.Label29.TabIndex = 158
        Me.Label29.Text = "Land"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(256, 53)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(64, 16)
        Me.Label30.TabIndex = 157
        Me.Label30.Text = "Vorname"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(256, 144)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 16)
        Me.Label31.TabIndex = 156
        Me.Label31.Text = "Telefax"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(256, 245)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 16)
        Me.Label32.TabIndex = 155
        Me.Label32.Text = "Info"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(24, 248)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 16)
        Me.Label33.TabIndex = 154
        Me.Label33.Text = "Email"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(24, 101)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 16)
        Me.Label34.TabIndex = 153
        Me.Label34.Text = "Abteilung"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(24, 77)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 16)
        Me.Label35.TabIndex = 152
        Me.Label35.Text = "Firma 2"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(24, 29)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 16)
        Me.Label36.TabIndex = 151
        Me.Label36.Text = "Anrede"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(24, 125)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 150
        Me.Label37.Text = "Straße"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(24, 149)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 16)
        Me.Label38.TabIndex = 149
        Me.Label38.Text = "PLZ"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(24, 200)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 148
        Me.Label39.Text = "Telefon"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(24, 224)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 16)
        Me.Label40.TabIndex = 147
        Me.Label40.Text = "Telefon2"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(24, 53)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 16)
        Me.Label41.TabIndex = 146
        Me.Label41.Text = "Name/Firma"
        '
        'frmImportExcel
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(928, 661)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cboSubAdre)
        Me.Controls.Add(Me.chkEbene)
        Me.Controls.Add(Me.chkSubadre)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.lblFortschritt)
        Me.Controls.Add(Me.lblKenSel)
        Me.Controls.Add(Me.lblKenType)
        Me.Controls.Add(Me.cboKenSel)
        Me.Controls.Add(Me.cboKenType)
        Me.Controls.Add(Me.grpFirma)
        Me.Controls.Add(Me.grpSubAdre)
        Me.Name = "frmImportExcel"
        Me.Text = "Import Excel"
        Me.grpFirma.ResumeLayout(False)
        Me.grpSubAdre.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFortschritt As System.Windows.Forms.Label
    Friend WithEvents lblKenSel As System.Windows.Forms.Label
    Friend WithEvents lblKenType As System.Windows.Forms.Label
    Friend WithEvents cboKenSel As System.Windows.Forms.ComboBox
    Friend WithEvents cboKenType As System.Windows.Forms.ComboBox
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents grpFirma As System.Windows.Forms.GroupBox
    Friend WithEvents cboFName As System.Windows.Forms.ComboBox
    Friend WithEvents cboFAnrede As System.Windows.Forms.ComboBox
    Friend WithEvents chkEbene As System.Windows.Forms.CheckBox
    Friend WithEvents cboFFirma2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkFInfoMail As System.Windows.Forms.CheckBox
    Friend WithEvents cboFKundenummer As System.Windows.Forms.ComboBox
    Friend WithEvents cboFWeb As System.Windows.Forms.ComboBox
    Friend WithEvents cboFMobil As System.Windows.Forms.ComboBox
    Friend WithEvents cboFFax As System.Windows.Forms.ComboBox
    Friend WithEvents cboFLand As System.Windows.Forms.ComboBox
    Friend WithEvents cboFPosition As System.Windows.Forms.ComboBox
    Friend WithEvents cboFGeburtstag As System.Windows.Forms.ComboBox
    Friend WithEvents cboFVorname As System.Windows.Forms.ComboBox
    Friend WithEvents cboFTitel As System.Windows.Forms.ComboBox
    Friend WithEvents cboFInfo As System.Windows.Forms.ComboBox
    Friend WithEvents cboFEmail As System.Windows.Forms.ComboBox
    Friend WithEvents cboFTel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboFTel As System.Windows.Forms.ComboBox
    Friend WithEvents cboFPLZ As System.Windows.Forms.ComboBox
    Friend WithEvents cboFStrasse As System.Windows.Forms.ComboBox
    Friend WithEvents cboFAbteilung As System.Windows.Forms.ComboBox
    Friend WithEvents cboFOrt As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents chkSubadre As System.Windows.Forms.CheckBox
    Friend WithEvents grpSubAdre As System.Windows.Forms.GroupBox
    Friend WithEvents cboSOrt As System.Windows.Forms.ComboBox
    Friend WithEvents chkSInfoMail As System.Windows.Forms.CheckBox
    Friend WithEvents cboSKundenummer As System.Windows.Forms.ComboBox
    Friend WithEvents cboSWeb As System.Windows.Forms.ComboBox
    Friend WithEvents cboSMobil As System.Windows.Forms.ComboBox
    Friend WithEvents cboSFax As System.Windows.Forms.ComboBox
    Friend WithEvents cboSLand As System.Windows.Forms.ComboBox
    Friend WithEvents cboSPosition As System.Windows.Forms.ComboBox
    Friend WithEvents cboSGeburtstag As System.Windows.Forms.ComboBox
    Friend WithEvents cboSVorname As System.Windows.Forms.ComboBox
    Friend WithEvents cboSTitel As System.Windows.Forms.ComboBox
    Friend WithEvents cboSInfo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSEmail As System.Windows.Forms.ComboBox
    Friend WithEvents cboSTel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSTel As System.Windows.Forms.ComboBox
    Friend WithEvents cboSPLZ As System.Windows.Forms.ComboBox
    Friend WithEvents cboSStrasse As System.Windows.Forms.ComboBox
    Friend WithEvents cboSAbteilung As System.Windows.Forms.ComboBox
    Friend WithEvents cboSFirma2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSName As System.Windows.Forms.ComboBox
    Friend WithEvents cboSAnrede As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubAdre As System.Windows.Forms.ComboBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cboFStdAnrede As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cboSStdAnrede As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label

End Class
