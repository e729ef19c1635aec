<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailing
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBetreff As System.Windows.Forms.TextBox
    Friend WithEvents txtAnhang As System.Windows.Forms.TextBox
    Friend WithEvents txtAbsender As System.Windows.Forms.TextBox
    Friend WithEvents txtAnrede As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents txtMail_d As System.Windows.Forms.TextBox
    Friend WithEvents btnMailVersenden As System.Windows.Forms.Button
    Friend WithEvents btnTestmail As System.Windows.Forms.Button
    Friend WithEvents btnAnhang As System.Windows.Forms.Button
    Friend WithEvents txtMailText As System.Windows.Forms.TextBox
    Friend WithEvents txtMailName As System.Windows.Forms.TextBox
    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtDisplayName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTestEmpf As System.Windows.Forms.TextBox
    Friend WithEvents btnMailvorsetzen As System.Windows.Forms.Button
    Friend WithEvents lblVersand As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboLink As System.Windows.Forms.ComboBox
    Friend WithEvents btnLink As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtVersandt As System.Windows.Forms.TextBox
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkPrivat_KZ As System.Windows.Forms.CheckBox
    Friend WithEvents txtPrivatAnrede As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.txtBetreff = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtAnhang = New System.Windows.Forms.TextBox
        Me.txtAbsender = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMailText = New System.Windows.Forms.TextBox
        Me.txtAnrede = New System.Windows.Forms.TextBox
        Me.txtMail_d = New System.Windows.Forms.TextBox
        Me.txtMailName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnMailVersenden = New System.Windows.Forms.Button
        Me.btnTestmail = New System.Windows.Forms.Button
        Me.btnAnhang = New System.Windows.Forms.Button
        Me.lstLog = New System.Windows.Forms.ListBox
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.txtDisplayName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTestEmpf = New System.Windows.Forms.TextBox
        Me.lblVersand = New System.Windows.Forms.Label
        Me.btnMailvorsetzen = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboLink = New System.Windows.Forms.ComboBox
        Me.btnLink = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtVersandt = New System.Windows.Forms.TextBox
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkPrivat_KZ = New System.Windows.Forms.CheckBox
        Me.txtPrivatAnrede = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(816, 576)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.TabIndex = 11
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(904, 576)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 12
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtBetreff
        '
        Me.txtBetreff.Location = New System.Drawing.Point(208, 80)
        Me.txtBetreff.MaxLength = 100
        Me.txtBetreff.Name = "txtBetreff"
        Me.txtBetreff.Size = New System.Drawing.Size(552, 20)
        Me.txtBetreff.TabIndex = 5
        Me.txtBetreff.Text = ""
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(24, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 119
        Me.Label14.Text = "Re"
        '
        'txtAnhang
        '
        Me.txtAnhang.Location = New System.Drawing.Point(208, 496)
        Me.txtAnhang.MaxLength = 250
        Me.txtAnhang.Multiline = True
        Me.txtAnhang.Name = "txtAnhang"
        Me.txtAnhang.Size = New System.Drawing.Size(552, 40)
        Me.txtAnhang.TabIndex = 13
        Me.txtAnhang.Text = ""
        '
        'txtAbsender
        '
        Me.txtAbsender.Location = New System.Drawing.Point(208, 32)
        Me.txtAbsender.MaxLength = 50
        Me.txtAbsender.Name = "txtAbsender"
        Me.txtAbsender.Size = New System.Drawing.Size(248, 20)
        Me.txtAbsender.TabIndex = 2
        Me.txtAbsender.Text = ""
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(24, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Address of sender"
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(472, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 21)
        Me.Label15.TabIndex = 109
        Me.Label15.Text = "Date of mailing"
        '
        'txtMailText
        '
        Me.txtMailText.Location = New System.Drawing.Point(208, 152)
        Me.txtMailText.Multiline = True
        Me.txtMailText.Name = "txtMailText"
        Me.txtMailText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMailText.Size = New System.Drawing.Size(552, 342)
        Me.txtMailText.TabIndex = 7
        Me.txtMailText.Text = ""
        '
        'txtAnrede
        '
        Me.txtAnrede.Enabled = False
        Me.txtAnrede.Location = New System.Drawing.Point(208, 104)
        Me.txtAnrede.Name = "txtAnrede"
        Me.txtAnrede.Size = New System.Drawing.Size(248, 20)
        Me.txtAnrede.TabIndex = 6
        Me.txtAnrede.Text = "automatically generated"
        '
        'txtMail_d
        '
        Me.txtMail_d.Location = New System.Drawing.Point(656, 8)
        Me.txtMail_d.MaxLength = 10
        Me.txtMail_d.Name = "txtMail_d"
        Me.txtMail_d.Size = New System.Drawing.Size(72, 20)
        Me.txtMail_d.TabIndex = 0
        Me.txtMail_d.Text = ""
        '
        'txtMailName
        '
        Me.txtMailName.Location = New System.Drawing.Point(208, 8)
        Me.txtMailName.MaxLength = 100
        Me.txtMailName.Name = "txtMailName"
        Me.txtMailName.Size = New System.Drawing.Size(248, 20)
        Me.txtMailName.TabIndex = 1
        Me.txtMailName.Text = ""
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(24, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 12)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "Form of address"
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(24, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Text"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Name of mailing"
        '
        'btnMailVersenden
        '
        Me.btnMailVersenden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMailVersenden.Location = New System.Drawing.Point(16, 576)
        Me.btnMailVersenden.Name = "btnMailVersenden"
        Me.btnMailVersenden.Size = New System.Drawing.Size(184, 23)
        Me.btnMailVersenden.TabIndex = 10
        Me.btnMailVersenden.Text = "Send mail"
        '
        'btnTestmail
        '
        Me.btnTestmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTestmail.Location = New System.Drawing.Point(16, 544)
        Me.btnTestmail.Name = "btnTestmail"
        Me.btnTestmail.Size = New System.Drawing.Size(184, 23)
        Me.btnTestmail.TabIndex = 9
        Me.btnTestmail.Text = "Send testmail"
        Me.btnTestmail.Visible = False
        '
        'btnAnhang
        '
        Me.btnAnhang.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAnhang.Location = New System.Drawing.Point(16, 496)
        Me.btnAnhang.Name = "btnAnhang"
        Me.btnAnhang.Size = New System.Drawing.Size(184, 24)
        Me.btnAnhang.TabIndex = 8
        Me.btnAnhang.Text = "Select files for attachment"
        '
        'lstLog
        '
        Me.lstLog.Location = New System.Drawing.Point(776, 144)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(208, 173)
        Me.lstLog.TabIndex = 14
        '
        'txtDisplayName
        '
        Me.txtDisplayName.Location = New System.Drawing.Point(656, 32)
        Me.txtDisplayName.MaxLength = 50
        Me.txtDisplayName.Name = "txtDisplayName"
        Me.txtDisplayName.Size = New System.Drawing.Size(248, 20)
        Me.txtDisplayName.TabIndex = 3
        Me.txtDisplayName.Text = ""
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(472, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "Display name"
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(24, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "Addressee of testmail"
        Me.Label3.Visible = False
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(776, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "Mailing log"
        '
        'txtTestEmpf
        '
        Me.txtTestEmpf.Location = New System.Drawing.Point(208, 56)
        Me.txtTestEmpf.MaxLength = 50
        Me.txtTestEmpf.Name = "txtTestEmpf"
        Me.txtTestEmpf.Size = New System.Drawing.Size(248, 20)
        Me.txtTestEmpf.TabIndex = 4
        Me.txtTestEmpf.Text = ""
        Me.txtTestEmpf.Visible = False
        '
        'lblVersand
        '
        Me.lblVersand.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersand.Location = New System.Drawing.Point(776, 360)
        Me.lblVersand.Name = "lblVersand"
        Me.lblVersand.Size = New System.Drawing.Size(128, 16)
        Me.lblVersand.TabIndex = 140
        Me.lblVersand.Text = "X out of y sent"
        '
        'btnMailvorsetzen
        '
        Me.btnMailvorsetzen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMailvorsetzen.Location = New System.Drawing.Point(776, 384)
        Me.btnMailvorsetzen.Name = "btnMailvorsetzen"
        Me.btnMailvorsetzen.Size = New System.Drawing.Size(184, 23)
        Me.btnMailvorsetzen.TabIndex = 141
        Me.btnMailvorsetzen.Text = "Continue mailing"
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(776, 328)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 24)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "Last mailing of this user"
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(24, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Link"
        '
        'cboLink
        '
        Me.cboLink.ItemHeight = 13
        Me.cboLink.Location = New System.Drawing.Point(208, 128)
        Me.cboLink.Name = "cboLink"
        Me.cboLink.Size = New System.Drawing.Size(248, 21)
        Me.cboLink.TabIndex = 144
        '
        'btnLink
        '
        Me.btnLink.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLink.Location = New System.Drawing.Point(472, 128)
        Me.btnLink.Name = "btnLink"
        Me.btnLink.Size = New System.Drawing.Size(136, 20)
        Me.btnLink.TabIndex = 143
        Me.btnLink.Text = "Add link"
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(24, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "Sent"
        '
        'txtVersandt
        '
        Me.txtVersandt.Enabled = False
        Me.txtVersandt.Location = New System.Drawing.Point(88, 180)
        Me.txtVersandt.MaxLength = 50
        Me.txtVersandt.Name = "txtVersandt"
        Me.txtVersandt.Size = New System.Drawing.Size(48, 20)
        Me.txtVersandt.TabIndex = 147
        Me.txtVersandt.Text = ""
        '
        'cboUser
        '
        Me.cboUser.ItemHeight = 13
        Me.cboUser.Location = New System.Drawing.Point(656, 56)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(248, 21)
        Me.cboUser.TabIndex = 149
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(472, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(168, 23)
        Me.Label11.TabIndex = 148
        Me.Label11.Text = "User for hold-file"
        '
        'chkPrivat_KZ
        '
        Me.chkPrivat_KZ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkPrivat_KZ.Location = New System.Drawing.Point(472, 104)
        Me.chkPrivat_KZ.Name = "chkPrivat_KZ"
        Me.chkPrivat_KZ.Size = New System.Drawing.Size(136, 24)
        Me.chkPrivat_KZ.TabIndex = 150
        Me.chkPrivat_KZ.Text = "Use form of add like"
        '
        'txtPrivatAnrede
        '
        Me.txtPrivatAnrede.Enabled = False
        Me.txtPrivatAnrede.Location = New System.Drawing.Point(608, 104)
        Me.txtPrivatAnrede.Name = "txtPrivatAnrede"
        Me.txtPrivatAnrede.Size = New System.Drawing.Size(152, 20)
        Me.txtPrivatAnrede.TabIndex = 151
        Me.txtPrivatAnrede.Text = "Hello <first name>,"
        '
        'frmMailing
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 613)
        Me.Controls.Add(Me.txtPrivatAnrede)
        Me.Controls.Add(Me.chkPrivat_KZ)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtVersandt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboLink)
        Me.Controls.Add(Me.btnLink)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnMailvorsetzen)
        Me.Controls.Add(Me.lblVersand)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtTestEmpf)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDisplayName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.btnAnhang)
        Me.Controls.Add(Me.btnMailVersenden)
        Me.Controls.Add(Me.btnTestmail)
        Me.Controls.Add(Me.txtBetreff)
        Me.Controls.Add(Me.txtAnhang)
        Me.Controls.Add(Me.txtAbsender)
        Me.Controls.Add(Me.txtMailText)
        Me.Controls.Add(Me.txtAnrede)
        Me.Controls.Add(Me.txtMail_d)
        Me.Controls.Add(Me.txtMailName)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Name = "frmMailing"
        Me.Text = "Mailing"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
End Class
