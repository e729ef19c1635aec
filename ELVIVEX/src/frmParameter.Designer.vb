<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParameter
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParameter))
        Me.txtVers = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnWSQL = New System.Windows.Forms.Button
        Me.txtWSQL = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.btnWSQp = New System.Windows.Forms.Button
        Me.txtWSQp = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.btnOpenDialogSetP = New System.Windows.Forms.Button
        Me.txtSetP = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.btnOpenDialogRec = New System.Windows.Forms.Button
        Me.txtWRec = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnOpenDialogSer = New System.Windows.Forms.Button
        Me.txtWSer = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnOpenDialog = New System.Windows.Forms.Button
        Me.txtWAng = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtMPas = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMUse = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMSer = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtTSLa = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtTSOr = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTLan = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTOrt = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtRDis = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtRPca = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtRPDB = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtRPub = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtEmLa = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtEmSe = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cboRVen = New BriteVan.clsComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtQuoL = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboSVen = New BriteVan.clsComboBox
        Me.lblMach_ID = New System.Windows.Forms.Label
        Me.txtInvo = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtDeli = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtStnr = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtVOrt = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtKmPa = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboWrhs = New BriteVan.clsComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtCurr = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtInvN = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtMwSt = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.txtLPwd = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtLUsr = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtLDB = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtLSvr = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.btnFakX = New System.Windows.Forms.Button
        Me.txtFakX = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtFBic = New System.Windows.Forms.TextBox
        Me.txtFIba = New System.Windows.Forms.TextBox
        Me.txtFUst = New System.Windows.Forms.TextBox
        Me.txtFNam = New System.Windows.Forms.TextBox
        Me.txtFOrt = New System.Windows.Forms.TextBox
        Me.txtFPlz = New System.Windows.Forms.TextBox
        Me.txtFStr = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtXEmp = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtVers
        '
        Me.txtVers.Enabled = False
        Me.txtVers.Location = New System.Drawing.Point(96, 16)
        Me.txtVers.Name = "txtVers"
        Me.txtVers.Size = New System.Drawing.Size(96, 20)
        Me.txtVers.TabIndex = 109
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "Version"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(656, 560)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 118
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(568, 560)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(75, 23)
        Me.btnSpeichern.TabIndex = 117
        Me.btnSpeichern.Text = "Save"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(8, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 473)
        Me.TabControl1.TabIndex = 139
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnWSQL)
        Me.TabPage1.Controls.Add(Me.txtWSQL)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.btnWSQp)
        Me.TabPage1.Controls.Add(Me.txtWSQp)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.btnOpenDialogSetP)
        Me.TabPage1.Controls.Add(Me.txtSetP)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.btnOpenDialogRec)
        Me.TabPage1.Controls.Add(Me.txtWRec)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.btnOpenDialogSer)
        Me.TabPage1.Controls.Add(Me.txtWSer)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.btnOpenDialog)
        Me.TabPage1.Controls.Add(Me.txtWAng)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(776, 447)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Path"
        '
        'btnWSQL
        '
        Me.btnWSQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnWSQL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWSQL.Location = New System.Drawing.Point(736, 140)
        Me.btnWSQL.Name = "btnWSQL"
        Me.btnWSQL.Size = New System.Drawing.Size(24, 23)
        Me.btnWSQL.TabIndex = 156
        Me.btnWSQL.Text = "..."
        '
        'txtWSQL
        '
        Me.txtWSQL.Location = New System.Drawing.Point(128, 140)
        Me.txtWSQL.MaxLength = 255
        Me.txtWSQL.Name = "txtWSQL"
        Me.txtWSQL.Size = New System.Drawing.Size(600, 20)
        Me.txtWSQL.TabIndex = 154
        '
        'Label33
        '
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(8, 140)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(152, 16)
        Me.Label33.TabIndex = 155
        Me.Label33.Text = "Template SQ Logo"
        '
        'btnWSQp
        '
        Me.btnWSQp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnWSQp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWSQp.Location = New System.Drawing.Point(736, 114)
        Me.btnWSQp.Name = "btnWSQp"
        Me.btnWSQp.Size = New System.Drawing.Size(24, 23)
        Me.btnWSQp.TabIndex = 153
        Me.btnWSQp.Text = "..."
        '
        'txtWSQp
        '
        Me.txtWSQp.Location = New System.Drawing.Point(128, 114)
        Me.txtWSQp.MaxLength = 255
        Me.txtWSQp.Name = "txtWSQp"
        Me.txtWSQp.Size = New System.Drawing.Size(600, 20)
        Me.txtWSQp.TabIndex = 151
        '
        'Label32
        '
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(8, 114)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(152, 16)
        Me.Label32.TabIndex = 152
        Me.Label32.Text = "Template Sales quote"
        '
        'btnOpenDialogSetP
        '
        Me.btnOpenDialogSetP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOpenDialogSetP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpenDialogSetP.Location = New System.Drawing.Point(736, 16)
        Me.btnOpenDialogSetP.Name = "btnOpenDialogSetP"
        Me.btnOpenDialogSetP.Size = New System.Drawing.Size(24, 23)
        Me.btnOpenDialogSetP.TabIndex = 150
        Me.btnOpenDialogSetP.Text = "..."
        '
        'txtSetP
        '
        Me.txtSetP.Location = New System.Drawing.Point(128, 16)
        Me.txtSetP.MaxLength = 255
        Me.txtSetP.Name = "txtSetP"
        Me.txtSetP.Size = New System.Drawing.Size(600, 20)
        Me.txtSetP.TabIndex = 148
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(8, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(152, 16)
        Me.Label26.TabIndex = 149
        Me.Label26.Text = "Setup Path"
        '
        'btnOpenDialogRec
        '
        Me.btnOpenDialogRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOpenDialogRec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpenDialogRec.Location = New System.Drawing.Point(736, 88)
        Me.btnOpenDialogRec.Name = "btnOpenDialogRec"
        Me.btnOpenDialogRec.Size = New System.Drawing.Size(24, 23)
        Me.btnOpenDialogRec.TabIndex = 147
        Me.btnOpenDialogRec.Text = "..."
        '
        'txtWRec
        '
        Me.txtWRec.Location = New System.Drawing.Point(128, 88)
        Me.txtWRec.MaxLength = 255
        Me.txtWRec.Name = "txtWRec"
        Me.txtWRec.Size = New System.Drawing.Size(600, 20)
        Me.txtWRec.TabIndex = 145
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(8, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 16)
        Me.Label15.TabIndex = 146
        Me.Label15.Text = "Template for invoice"
        '
        'btnOpenDialogSer
        '
        Me.btnOpenDialogSer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOpenDialogSer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpenDialogSer.Location = New System.Drawing.Point(736, 64)
        Me.btnOpenDialogSer.Name = "btnOpenDialogSer"
        Me.btnOpenDialogSer.Size = New System.Drawing.Size(24, 23)
        Me.btnOpenDialogSer.TabIndex = 144
        Me.btnOpenDialogSer.Text = "..."
        '
        'txtWSer
        '
        Me.txtWSer.Location = New System.Drawing.Point(128, 64)
        Me.txtWSer.MaxLength = 255
        Me.txtWSer.Name = "txtWSer"
        Me.txtWSer.Size = New System.Drawing.Size(600, 20)
        Me.txtWSer.TabIndex = 142
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(8, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 16)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Template for serial letter"
        '
        'btnOpenDialog
        '
        Me.btnOpenDialog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOpenDialog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpenDialog.Location = New System.Drawing.Point(736, 40)
        Me.btnOpenDialog.Name = "btnOpenDialog"
        Me.btnOpenDialog.Size = New System.Drawing.Size(24, 23)
        Me.btnOpenDialog.TabIndex = 141
        Me.btnOpenDialog.Text = "..."
        '
        'txtWAng
        '
        Me.txtWAng.Location = New System.Drawing.Point(128, 40)
        Me.txtWAng.MaxLength = 255
        Me.txtWAng.Name = "txtWAng"
        Me.txtWAng.Size = New System.Drawing.Size(600, 20)
        Me.txtWAng.TabIndex = 139
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(8, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 16)
        Me.Label14.TabIndex = 140
        Me.Label14.Text = "Template for quote"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtMPas)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.txtMUse)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txtMSer)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(776, 447)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Mailing"
        '
        'txtMPas
        '
        Me.txtMPas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtMPas.Location = New System.Drawing.Point(104, 64)
        Me.txtMPas.MaxLength = 255
        Me.txtMPas.Name = "txtMPas"
        Me.txtMPas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMPas.Size = New System.Drawing.Size(136, 20)
        Me.txtMPas.TabIndex = 126
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Password"
        '
        'txtMUse
        '
        Me.txtMUse.Location = New System.Drawing.Point(104, 40)
        Me.txtMUse.MaxLength = 255
        Me.txtMUse.Name = "txtMUse"
        Me.txtMUse.Size = New System.Drawing.Size(136, 20)
        Me.txtMUse.TabIndex = 124
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 125
        Me.Label3.Text = "Username"
        '
        'txtMSer
        '
        Me.txtMSer.Location = New System.Drawing.Point(104, 16)
        Me.txtMSer.MaxLength = 255
        Me.txtMSer.Name = "txtMSer"
        Me.txtMSer.Size = New System.Drawing.Size(136, 20)
        Me.txtMSer.TabIndex = 122
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 123
        Me.Label1.Text = "SMTP-Server"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtTSLa)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.txtTSOr)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.txtTLan)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.txtTOrt)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(776, 447)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Telephone Settings"
        '
        'txtTSLa
        '
        Me.txtTSLa.Location = New System.Drawing.Point(176, 88)
        Me.txtTSLa.MaxLength = 255
        Me.txtTSLa.Name = "txtTSLa"
        Me.txtTSLa.Size = New System.Drawing.Size(128, 20)
        Me.txtTSLa.TabIndex = 132
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(8, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 16)
        Me.Label13.TabIndex = 133
        Me.Label13.Text = "Supplier for long distance calls"
        '
        'txtTSOr
        '
        Me.txtTSOr.Location = New System.Drawing.Point(176, 64)
        Me.txtTSOr.MaxLength = 255
        Me.txtTSOr.Name = "txtTSOr"
        Me.txtTSOr.Size = New System.Drawing.Size(128, 20)
        Me.txtTSOr.TabIndex = 130
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(144, 16)
        Me.Label12.TabIndex = 131
        Me.Label12.Text = "Supplier for local calls"
        '
        'txtTLan
        '
        Me.txtTLan.Location = New System.Drawing.Point(176, 40)
        Me.txtTLan.MaxLength = 255
        Me.txtTLan.Name = "txtTLan"
        Me.txtTLan.Size = New System.Drawing.Size(128, 20)
        Me.txtTLan.TabIndex = 128
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 129
        Me.Label11.Text = "Area code"
        '
        'txtTOrt
        '
        Me.txtTOrt.Location = New System.Drawing.Point(176, 16)
        Me.txtTOrt.MaxLength = 255
        Me.txtTOrt.Name = "txtTOrt"
        Me.txtTOrt.Size = New System.Drawing.Size(128, 20)
        Me.txtTOrt.TabIndex = 126
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 16)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "Local code"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtRDis)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.txtRPca)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.txtRPDB)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.txtRPub)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(776, 447)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Synchronisation"
        '
        'txtRDis
        '
        Me.txtRDis.Location = New System.Drawing.Point(120, 88)
        Me.txtRDis.MaxLength = 60
        Me.txtRDis.Name = "txtRDis"
        Me.txtRDis.Size = New System.Drawing.Size(216, 20)
        Me.txtRDis.TabIndex = 92
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(8, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 16)
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "Distributor"
        '
        'txtRPca
        '
        Me.txtRPca.Location = New System.Drawing.Point(120, 64)
        Me.txtRPca.MaxLength = 60
        Me.txtRPca.Name = "txtRPca"
        Me.txtRPca.Size = New System.Drawing.Size(216, 20)
        Me.txtRPca.TabIndex = 91
        '
        'Label20
        '
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(8, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 16)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "Publication"
        '
        'txtRPDB
        '
        Me.txtRPDB.Location = New System.Drawing.Point(120, 40)
        Me.txtRPDB.MaxLength = 60
        Me.txtRPDB.Name = "txtRPDB"
        Me.txtRPDB.Size = New System.Drawing.Size(216, 20)
        Me.txtRPDB.TabIndex = 88
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(8, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 16)
        Me.Label21.TabIndex = 90
        Me.Label21.Text = "PublisherDatabase"
        '
        'txtRPub
        '
        Me.txtRPub.Location = New System.Drawing.Point(120, 16)
        Me.txtRPub.MaxLength = 60
        Me.txtRPub.Name = "txtRPub"
        Me.txtRPub.Size = New System.Drawing.Size(216, 20)
        Me.txtRPub.TabIndex = 87
        '
        'Label22
        '
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(8, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 16)
        Me.Label22.TabIndex = 89
        Me.Label22.Text = "Publisher"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtEmLa)
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.Controls.Add(Me.txtEmSe)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.cboRVen)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.txtQuoL)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.cboSVen)
        Me.TabPage5.Controls.Add(Me.lblMach_ID)
        Me.TabPage5.Controls.Add(Me.txtInvo)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.txtDeli)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.txtStnr)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Controls.Add(Me.cboWrhs)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.txtCurr)
        Me.TabPage5.Controls.Add(Me.Label25)
        Me.TabPage5.Controls.Add(Me.txtInvN)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.txtMwSt)
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(776, 447)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Defaults"
        '
        'txtEmLa
        '
        Me.txtEmLa.Location = New System.Drawing.Point(128, 340)
        Me.txtEmLa.MaxLength = 255
        Me.txtEmLa.Name = "txtEmLa"
        Me.txtEmLa.Size = New System.Drawing.Size(216, 20)
        Me.txtEmLa.TabIndex = 261
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(8, 340)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 13)
        Me.Label34.TabIndex = 262
        Me.Label34.Text = "Lab Email"
        '
        'txtEmSe
        '
        Me.txtEmSe.Location = New System.Drawing.Point(128, 316)
        Me.txtEmSe.Name = "txtEmSe"
        Me.txtEmSe.Size = New System.Drawing.Size(216, 20)
        Me.txtEmSe.TabIndex = 259
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(8, 316)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 13)
        Me.Label35.TabIndex = 260
        Me.Label35.Text = "Service Email"
        '
        'cboRVen
        '
        Me.cboRVen.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboRVen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRVen.DropDownWidth = 250
        Me.cboRVen.Location = New System.Drawing.Point(480, 152)
        Me.cboRVen.MaxDropDownItems = 20
        Me.cboRVen.Name = "cboRVen"
        Me.cboRVen.Size = New System.Drawing.Size(216, 21)
        Me.cboRVen.TabIndex = 258
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(360, 152)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 23)
        Me.Label31.TabIndex = 257
        Me.Label31.Tag = ""
        Me.Label31.Text = "Repair Vendor"
        '
        'txtQuoL
        '
        Me.txtQuoL.Location = New System.Drawing.Point(128, 128)
        Me.txtQuoL.MaxLength = 255
        Me.txtQuoL.Name = "txtQuoL"
        Me.txtQuoL.Size = New System.Drawing.Size(216, 20)
        Me.txtQuoL.TabIndex = 255
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(8, 128)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 16)
        Me.Label30.TabIndex = 256
        Me.Label30.Text = "Quote Lager"
        '
        'cboSVen
        '
        Me.cboSVen.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboSVen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSVen.DropDownWidth = 250
        Me.cboSVen.Location = New System.Drawing.Point(128, 152)
        Me.cboSVen.MaxDropDownItems = 20
        Me.cboSVen.Name = "cboSVen"
        Me.cboSVen.Size = New System.Drawing.Size(216, 21)
        Me.cboSVen.TabIndex = 254
        '
        'lblMach_ID
        '
        Me.lblMach_ID.Location = New System.Drawing.Point(8, 152)
        Me.lblMach_ID.Name = "lblMach_ID"
        Me.lblMach_ID.Size = New System.Drawing.Size(100, 23)
        Me.lblMach_ID.TabIndex = 253
        Me.lblMach_ID.Tag = ""
        Me.lblMach_ID.Text = "Vendor"
        '
        'txtInvo
        '
        Me.txtInvo.Location = New System.Drawing.Point(480, 176)
        Me.txtInvo.Multiline = True
        Me.txtInvo.Name = "txtInvo"
        Me.txtInvo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInvo.Size = New System.Drawing.Size(216, 104)
        Me.txtInvo.TabIndex = 251
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(360, 176)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 16)
        Me.Label29.TabIndex = 252
        Me.Label29.Text = "Invoice Adress"
        '
        'txtDeli
        '
        Me.txtDeli.Location = New System.Drawing.Point(128, 176)
        Me.txtDeli.Multiline = True
        Me.txtDeli.Name = "txtDeli"
        Me.txtDeli.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDeli.Size = New System.Drawing.Size(216, 104)
        Me.txtDeli.TabIndex = 249
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(8, 176)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 16)
        Me.Label28.TabIndex = 250
        Me.Label28.Text = "Delivery Adress"
        '
        'txtStnr
        '
        Me.txtStnr.Location = New System.Drawing.Point(128, 104)
        Me.txtStnr.Name = "txtStnr"
        Me.txtStnr.Size = New System.Drawing.Size(216, 20)
        Me.txtStnr.TabIndex = 247
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(8, 104)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 248
        Me.Label27.Text = "Tax Number"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtVOrt)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtKmPa)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Location = New System.Drawing.Point(376, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 88)
        Me.GroupBox4.TabIndex = 246
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Project recording"
        '
        'txtVOrt
        '
        Me.txtVOrt.Location = New System.Drawing.Point(184, 48)
        Me.txtVOrt.MaxLength = 255
        Me.txtVOrt.Name = "txtVOrt"
        Me.txtVOrt.Size = New System.Drawing.Size(128, 20)
        Me.txtVOrt.TabIndex = 130
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(16, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(144, 16)
        Me.Label18.TabIndex = 131
        Me.Label18.Text = "Suggestion for home town"
        '
        'txtKmPa
        '
        Me.txtKmPa.Location = New System.Drawing.Point(184, 24)
        Me.txtKmPa.MaxLength = 255
        Me.txtKmPa.Name = "txtKmPa"
        Me.txtKmPa.Size = New System.Drawing.Size(128, 20)
        Me.txtKmPa.TabIndex = 128
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(16, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(144, 16)
        Me.Label17.TabIndex = 129
        Me.Label17.Text = "Expenses rate for km"
        '
        'cboWrhs
        '
        Me.cboWrhs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWrhs.DropDownWidth = 250
        Me.cboWrhs.Location = New System.Drawing.Point(128, 80)
        Me.cboWrhs.Name = "cboWrhs"
        Me.cboWrhs.Size = New System.Drawing.Size(216, 21)
        Me.cboWrhs.TabIndex = 245
        '
        'Label23
        '
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(8, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 16)
        Me.Label23.TabIndex = 244
        Me.Label23.Text = "Main Warehouse"
        '
        'txtCurr
        '
        Me.txtCurr.Location = New System.Drawing.Point(128, 56)
        Me.txtCurr.Name = "txtCurr"
        Me.txtCurr.Size = New System.Drawing.Size(104, 20)
        Me.txtCurr.TabIndex = 138
        '
        'Label25
        '
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(8, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 16)
        Me.Label25.TabIndex = 139
        Me.Label25.Text = "Default Currency"
        '
        'txtInvN
        '
        Me.txtInvN.Location = New System.Drawing.Point(128, 8)
        Me.txtInvN.Name = "txtInvN"
        Me.txtInvN.Size = New System.Drawing.Size(104, 20)
        Me.txtInvN.TabIndex = 136
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(8, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 137
        Me.Label24.Text = "Invoice No"
        '
        'txtMwSt
        '
        Me.txtMwSt.Location = New System.Drawing.Point(128, 32)
        Me.txtMwSt.Name = "txtMwSt"
        Me.txtMwSt.Size = New System.Drawing.Size(104, 20)
        Me.txtMwSt.TabIndex = 134
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(8, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 135
        Me.Label16.Text = "VAT"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.txtLPwd)
        Me.TabPage6.Controls.Add(Me.Label9)
        Me.TabPage6.Controls.Add(Me.txtLUsr)
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.txtLDB)
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Controls.Add(Me.txtLSvr)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(776, 447)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Web statistics"
        '
        'txtLPwd
        '
        Me.txtLPwd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtLPwd.Location = New System.Drawing.Point(96, 88)
        Me.txtLPwd.MaxLength = 255
        Me.txtLPwd.Name = "txtLPwd"
        Me.txtLPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLPwd.Size = New System.Drawing.Size(208, 20)
        Me.txtLPwd.TabIndex = 130
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(8, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 131
        Me.Label9.Text = "LinkPassword"
        '
        'txtLUsr
        '
        Me.txtLUsr.Location = New System.Drawing.Point(96, 64)
        Me.txtLUsr.MaxLength = 255
        Me.txtLUsr.Name = "txtLUsr"
        Me.txtLUsr.Size = New System.Drawing.Size(208, 20)
        Me.txtLUsr.TabIndex = 128
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "LinkUser"
        '
        'txtLDB
        '
        Me.txtLDB.Location = New System.Drawing.Point(96, 40)
        Me.txtLDB.MaxLength = 255
        Me.txtLDB.Name = "txtLDB"
        Me.txtLDB.Size = New System.Drawing.Size(208, 20)
        Me.txtLDB.TabIndex = 126
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 127
        Me.Label7.Text = "LinkDB"
        '
        'txtLSvr
        '
        Me.txtLSvr.Location = New System.Drawing.Point(96, 16)
        Me.txtLSvr.MaxLength = 255
        Me.txtLSvr.Name = "txtLSvr"
        Me.txtLSvr.Size = New System.Drawing.Size(208, 20)
        Me.txtLSvr.TabIndex = 124
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 125
        Me.Label8.Text = "LinkServer"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.btnFakX)
        Me.TabPage7.Controls.Add(Me.txtFakX)
        Me.TabPage7.Controls.Add(Me.Label36)
        Me.TabPage7.Controls.Add(Me.GroupBox5)
        Me.TabPage7.Controls.Add(Me.GroupBox1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(776, 447)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "X-Rechnung"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'btnFakX
        '
        Me.btnFakX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnFakX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFakX.Location = New System.Drawing.Point(738, 269)
        Me.btnFakX.Name = "btnFakX"
        Me.btnFakX.Size = New System.Drawing.Size(24, 23)
        Me.btnFakX.TabIndex = 159
        Me.btnFakX.Text = "..."
        '
        'txtFakX
        '
        Me.txtFakX.Location = New System.Drawing.Point(121, 269)
        Me.txtFakX.MaxLength = 255
        Me.txtFakX.Name = "txtFakX"
        Me.txtFakX.Size = New System.Drawing.Size(600, 20)
        Me.txtFakX.TabIndex = 157
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(9, 269)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 13)
        Me.Label36.TabIndex = 158
        Me.Label36.Text = "Path for Files"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.txtFBic)
        Me.GroupBox5.Controls.Add(Me.txtFIba)
        Me.GroupBox5.Controls.Add(Me.txtFUst)
        Me.GroupBox5.Controls.Add(Me.txtFNam)
        Me.GroupBox5.Controls.Add(Me.txtFOrt)
        Me.GroupBox5.Controls.Add(Me.txtFPlz)
        Me.GroupBox5.Controls.Add(Me.txtFStr)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.Label56)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(765, 201)
        Me.GroupBox5.TabIndex = 126
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Firma"
        '
        'txtFBic
        '
        Me.txtFBic.Location = New System.Drawing.Point(116, 171)
        Me.txtFBic.MaxLength = 255
        Me.txtFBic.Name = "txtFBic"
        Me.txtFBic.Size = New System.Drawing.Size(643, 20)
        Me.txtFBic.TabIndex = 6
        '
        'txtFIba
        '
        Me.txtFIba.Location = New System.Drawing.Point(116, 145)
        Me.txtFIba.MaxLength = 255
        Me.txtFIba.Name = "txtFIba"
        Me.txtFIba.Size = New System.Drawing.Size(643, 20)
        Me.txtFIba.TabIndex = 5
        '
        'txtFUst
        '
        Me.txtFUst.Location = New System.Drawing.Point(116, 119)
        Me.txtFUst.MaxLength = 255
        Me.txtFUst.Name = "txtFUst"
        Me.txtFUst.Size = New System.Drawing.Size(643, 20)
        Me.txtFUst.TabIndex = 4
        '
        'txtFNam
        '
        Me.txtFNam.Location = New System.Drawing.Point(116, 21)
        Me.txtFNam.MaxLength = 255
        Me.txtFNam.Name = "txtFNam"
        Me.txtFNam.Size = New System.Drawing.Size(643, 20)
        Me.txtFNam.TabIndex = 0
        '
        'txtFOrt
        '
        Me.txtFOrt.Location = New System.Drawing.Point(116, 93)
        Me.txtFOrt.MaxLength = 255
        Me.txtFOrt.Name = "txtFOrt"
        Me.txtFOrt.Size = New System.Drawing.Size(643, 20)
        Me.txtFOrt.TabIndex = 3
        '
        'txtFPlz
        '
        Me.txtFPlz.Location = New System.Drawing.Point(116, 69)
        Me.txtFPlz.MaxLength = 255
        Me.txtFPlz.Name = "txtFPlz"
        Me.txtFPlz.Size = New System.Drawing.Size(643, 20)
        Me.txtFPlz.TabIndex = 2
        '
        'txtFStr
        '
        Me.txtFStr.Location = New System.Drawing.Point(116, 45)
        Me.txtFStr.MaxLength = 255
        Me.txtFStr.Name = "txtFStr"
        Me.txtFStr.Size = New System.Drawing.Size(643, 20)
        Me.txtFStr.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(6, 22)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(35, 13)
        Me.Label54.TabIndex = 153
        Me.Label54.Text = "Name"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 178)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(24, 13)
        Me.Label61.TabIndex = 165
        Me.Label61.Text = "BIC"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(6, 48)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(89, 13)
        Me.Label55.TabIndex = 155
        Me.Label55.Text = "Strasse/Postfach"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 152)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(32, 13)
        Me.Label60.TabIndex = 165
        Me.Label60.Text = "IBAN"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(6, 74)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(27, 13)
        Me.Label56.TabIndex = 157
        Me.Label56.Text = "PLZ"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 126)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(51, 13)
        Me.Label59.TabIndex = 163
        Me.Label59.Text = "USt-IdNr."
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 100)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(21, 13)
        Me.Label57.TabIndex = 158
        Me.Label57.Text = "Ort"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtXEmp)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 210)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(765, 53)
        Me.GroupBox1.TabIndex = 125
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mailversand"
        '
        'txtXEmp
        '
        Me.txtXEmp.Location = New System.Drawing.Point(116, 19)
        Me.txtXEmp.MaxLength = 255
        Me.txtXEmp.Name = "txtXEmp"
        Me.txtXEmp.Size = New System.Drawing.Size(643, 20)
        Me.txtXEmp.TabIndex = 1
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(6, 22)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(58, 13)
        Me.Label68.TabIndex = 121
        Me.Label68.Text = "Empfänger"
        '
        'frmParameter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(792, 589)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.txtVers)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmParameter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parameter"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents txtVers As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents txtMPas As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMUse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMSer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents txtLPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLUsr As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLDB As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLSvr As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTSLa As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTSOr As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTLan As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTOrt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRDis As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtRPca As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtRPDB As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtRPub As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtInvN As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtMwSt As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCurr As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboWrhs As BriteVan.clsComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtVOrt As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtKmPa As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnOpenDialogSetP As System.Windows.Forms.Button
    Friend WithEvents txtSetP As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnOpenDialogRec As System.Windows.Forms.Button
    Friend WithEvents txtWRec As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnOpenDialogSer As System.Windows.Forms.Button
    Friend WithEvents txtWSer As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnOpenDialog As System.Windows.Forms.Button
    Friend WithEvents txtWAng As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtStnr As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtDeli As System.Windows.Forms.TextBox
    Friend WithEvents txtInvo As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblMach_ID As System.Windows.Forms.Label
    Friend WithEvents cboSVen As BriteVan.clsComboBox
    Friend WithEvents txtQuoL As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboRVen As BriteVan.clsComboBox
    Friend WithEvents btnWSQp As System.Windows.Forms.Button
    Friend WithEvents txtWSQp As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents btnWSQL As System.Windows.Forms.Button
    Friend WithEvents txtWSQL As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtEmLa As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtEmSe As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtFBic As System.Windows.Forms.TextBox
    Friend WithEvents txtFIba As System.Windows.Forms.TextBox
    Friend WithEvents txtFUst As System.Windows.Forms.TextBox
    Friend WithEvents txtFNam As System.Windows.Forms.TextBox
    Friend WithEvents txtFOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtFPlz As System.Windows.Forms.TextBox
    Friend WithEvents txtFStr As System.Windows.Forms.TextBox
    Friend WithEvents txtXEmp As System.Windows.Forms.TextBox
    Friend WithEvents btnFakX As System.Windows.Forms.Button
    Friend WithEvents txtFakX As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents dlgBrowse As System.Windows.Forms.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog

End Class
