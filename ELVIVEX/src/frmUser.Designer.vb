<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUser
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.lblEingabe = New System.Windows.Forms.Label
        Me.txtUserLong = New System.Windows.Forms.TextBox
        Me.lblSort = New System.Windows.Forms.Label
        Me.txtSysname = New System.Windows.Forms.TextBox
        Me.chkInaktiv = New System.Windows.Forms.CheckBox
        Me.cboUsGr = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboMEinzel = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAbsender = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSignatur = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUserShort = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkXInvoice = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(680, 288)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 12
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(576, 288)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 11
        Me.btnSpeichern.Text = "Save"
        '
        'lblEingabe
        '
        Me.lblEingabe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEingabe.Location = New System.Drawing.Point(16, 64)
        Me.lblEingabe.Name = "lblEingabe"
        Me.lblEingabe.Size = New System.Drawing.Size(128, 23)
        Me.lblEingabe.TabIndex = 37
        Me.lblEingabe.Text = "Name"
        '
        'txtUserLong
        '
        Me.txtUserLong.Location = New System.Drawing.Point(144, 64)
        Me.txtUserLong.MaxLength = 100
        Me.txtUserLong.Name = "txtUserLong"
        Me.txtUserLong.Size = New System.Drawing.Size(224, 20)
        Me.txtUserLong.TabIndex = 3
        '
        'lblSort
        '
        Me.lblSort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSort.Location = New System.Drawing.Point(16, 16)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(128, 23)
        Me.lblSort.TabIndex = 41
        Me.lblSort.Text = "Sysname"
        '
        'txtSysname
        '
        Me.txtSysname.Location = New System.Drawing.Point(144, 16)
        Me.txtSysname.MaxLength = 30
        Me.txtSysname.Name = "txtSysname"
        Me.txtSysname.Size = New System.Drawing.Size(224, 20)
        Me.txtSysname.TabIndex = 1
        '
        'chkInaktiv
        '
        Me.chkInaktiv.Checked = True
        Me.chkInaktiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInaktiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInaktiv.Location = New System.Drawing.Point(144, 120)
        Me.chkInaktiv.Name = "chkInaktiv"
        Me.chkInaktiv.Size = New System.Drawing.Size(88, 16)
        Me.chkInaktiv.TabIndex = 5
        Me.chkInaktiv.Text = "Inactive"
        '
        'cboUsGr
        '
        Me.cboUsGr.ItemHeight = 13
        Me.cboUsGr.Items.AddRange(New Object() {"MAPI", "SMTP"})
        Me.cboUsGr.Location = New System.Drawing.Point(144, 88)
        Me.cboUsGr.Name = "cboUsGr"
        Me.cboUsGr.Size = New System.Drawing.Size(224, 21)
        Me.cboUsGr.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(16, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 23)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Usergroup"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtTel)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cboMEinzel)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtAbsender)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSignatur)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(392, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 274)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "eMail"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(136, 98)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(224, 20)
        Me.txtTel.TabIndex = 58
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(8, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 23)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Tel"
        '
        'cboMEinzel
        '
        Me.cboMEinzel.ItemHeight = 13
        Me.cboMEinzel.Items.AddRange(New Object() {"MAPI", "SMTP", "Notes"})
        Me.cboMEinzel.Location = New System.Drawing.Point(136, 24)
        Me.cboMEinzel.Name = "cboMEinzel"
        Me.cboMEinzel.Size = New System.Drawing.Size(224, 21)
        Me.cboMEinzel.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 23)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Send single mail via"
        '
        'txtAbsender
        '
        Me.txtAbsender.Location = New System.Drawing.Point(136, 72)
        Me.txtAbsender.Name = "txtAbsender"
        Me.txtAbsender.Size = New System.Drawing.Size(224, 20)
        Me.txtAbsender.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 23)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Email address"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(136, 48)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(224, 20)
        Me.txtEmail.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 23)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Email sender"
        '
        'txtSignatur
        '
        Me.txtSignatur.AcceptsReturn = True
        Me.txtSignatur.Location = New System.Drawing.Point(136, 124)
        Me.txtSignatur.Multiline = True
        Me.txtSignatur.Name = "txtSignatur"
        Me.txtSignatur.Size = New System.Drawing.Size(224, 131)
        Me.txtSignatur.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Signature"
        '
        'txtUserShort
        '
        Me.txtUserShort.Location = New System.Drawing.Point(144, 40)
        Me.txtUserShort.MaxLength = 3
        Me.txtUserShort.Name = "txtUserShort"
        Me.txtUserShort.Size = New System.Drawing.Size(224, 20)
        Me.txtUserShort.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(16, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 23)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Initials"
        '
        'chkXInvoice
        '
        Me.chkXInvoice.AutoSize = True
        Me.chkXInvoice.Checked = True
        Me.chkXInvoice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkXInvoice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkXInvoice.Location = New System.Drawing.Point(144, 142)
        Me.chkXInvoice.Name = "chkXInvoice"
        Me.chkXInvoice.Size = New System.Drawing.Size(123, 17)
        Me.chkXInvoice.TabIndex = 56
        Me.chkXInvoice.Text = "Sender for X-Invoice"
        '
        'frmUser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(784, 333)
        Me.Controls.Add(Me.chkXInvoice)
        Me.Controls.Add(Me.txtUserShort)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cboUsGr)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkInaktiv)
        Me.Controls.Add(Me.txtSysname)
        Me.Controls.Add(Me.txtUserLong)
        Me.Controls.Add(Me.lblSort)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.lblEingabe)
        Me.Name = "frmUser"
        Me.Text = "User"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Sie kann mit dem Windows Form-Designer modifiziert werden.  
    'Die Verwendung des Code-Editors zum Ändern ist nicht möglich.
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents lblEingabe As System.Windows.Forms.Label
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents txtUserLong As System.Windows.Forms.TextBox
    Friend WithEvents txtSysname As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboMEinzel As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAbsender As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSignatur As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboUsGr As System.Windows.Forms.ComboBox
    Friend WithEvents txtUserShort As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkInaktiv As System.Windows.Forms.CheckBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkXInvoice As System.Windows.Forms.CheckBox
#End Region

End Class
