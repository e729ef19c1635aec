Partial Class frmEmail
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtAn As System.Windows.Forms.TextBox
    Friend WithEvents btnAn As System.Windows.Forms.Button
    Friend WithEvents btnCC As System.Windows.Forms.Button
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents txtBetreff As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMaintext As System.Windows.Forms.TextBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents cboVorschlag As System.Windows.Forms.ComboBox
    Friend WithEvents btnSenden As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnAnhang As System.Windows.Forms.Button
    Friend WithEvents txtAnhang As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnLink As System.Windows.Forms.Button
    Friend WithEvents cboLink As System.Windows.Forms.ComboBox
    Friend WithEvents btnVorschlag As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpNotiz As System.Windows.Forms.GroupBox
    Friend WithEvents chkNotiz As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWiedervorlage_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtWiedervorlage As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSpellCheck As System.Windows.Forms.Button
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents cboProj As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmail))
        Me.txtAn = New System.Windows.Forms.TextBox
        Me.btnAn = New System.Windows.Forms.Button
        Me.btnCC = New System.Windows.Forms.Button
        Me.txtCC = New System.Windows.Forms.TextBox
        Me.txtBetreff = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMaintext = New System.Windows.Forms.TextBox
        Me.lblText = New System.Windows.Forms.Label
        Me.cboVorschlag = New System.Windows.Forms.ComboBox
        Me.btnSenden = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnAnhang = New System.Windows.Forms.Button
        Me.txtAnhang = New System.Windows.Forms.TextBox
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.btnLink = New System.Windows.Forms.Button
        Me.cboLink = New System.Windows.Forms.ComboBox
        Me.btnVorschlag = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpNotiz = New System.Windows.Forms.GroupBox
        Me.cboProj = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtWiedervorlage = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtWiedervorlage_d = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkNotiz = New System.Windows.Forms.CheckBox
        Me.btnSpellCheck = New System.Windows.Forms.Button
        Me.lstLog = New System.Windows.Forms.ListBox
        Me.grpNotiz.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAn
        '
        Me.txtAn.Location = New System.Drawing.Point(80, 8)
        Me.txtAn.Name = "txtAn"
        Me.txtAn.Size = New System.Drawing.Size(424, 20)
        Me.txtAn.TabIndex = 0
        Me.txtAn.Text = ""
        '
        'btnAn
        '
        Me.btnAn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAn.Location = New System.Drawing.Point(8, 8)
        Me.btnAn.Name = "btnAn"
        Me.btnAn.Size = New System.Drawing.Size(64, 20)
        Me.btnAn.TabIndex = 1
        Me.btnAn.Text = "To:"
        '
        'btnCC
        '
        Me.btnCC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCC.Location = New System.Drawing.Point(8, 32)
        Me.btnCC.Name = "btnCC"
        Me.btnCC.Size = New System.Drawing.Size(64, 20)
        Me.btnCC.TabIndex = 3
        Me.btnCC.Text = "CC:"
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(80, 32)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(424, 20)
        Me.txtCC.TabIndex = 2
        Me.txtCC.Text = ""
        '
        'txtBetreff
        '
        Me.txtBetreff.Location = New System.Drawing.Point(80, 56)
        Me.txtBetreff.Name = "txtBetreff"
        Me.txtBetreff.Size = New System.Drawing.Size(424, 20)
        Me.txtBetreff.TabIndex = 4
        Me.txtBetreff.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Re:"
        '
        'txtMaintext
        '
        Me.txtMaintext.AcceptsReturn = True
        Me.txtMaintext.AcceptsTab = True
        Me.txtMaintext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaintext.Location = New System.Drawing.Point(8, 192)
        Me.txtMaintext.Multiline = True
        Me.txtMaintext.Name = "txtMaintext"
        Me.txtMaintext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMaintext.Size = New System.Drawing.Size(896, 296)
        Me.txtMaintext.TabIndex = 6
        Me.txtMaintext.Text = ""
        '
        'lblText
        '
        Me.lblText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblText.Location = New System.Drawing.Point(8, 109)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(56, 16)
        Me.lblText.TabIndex = 7
        Me.lblText.Text = "Suggest:"
        '
        'cboVorschlag
        '
        Me.cboVorschlag.ItemHeight = 13
        Me.cboVorschlag.Location = New System.Drawing.Point(80, 104)
        Me.cboVorschlag.Name = "cboVorschlag"
        Me.cboVorschlag.Size = New System.Drawing.Size(192, 21)
        Me.cboVorschlag.TabIndex = 8
        '
        'btnSenden
        '
        Me.btnSenden.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSenden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSenden.Location = New System.Drawing.Point(736, 504)
        Me.btnSenden.Name = "btnSenden"
        Me.btnSenden.TabIndex = 9
        Me.btnSenden.Text = "Send"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(824, 504)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 10
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnAnhang
        '
        Me.btnAnhang.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAnhang.Location = New System.Drawing.Point(8, 80)
        Me.btnAnhang.Name = "btnAnhang"
        Me.btnAnhang.Size = New System.Drawing.Size(64, 20)
        Me.btnAnhang.TabIndex = 12
        Me.btnAnhang.Text = "Attach:"
        '
        'txtAnhang
        '
        Me.txtAnhang.Location = New System.Drawing.Point(80, 80)
        Me.txtAnhang.Name = "txtAnhang"
        Me.txtAnhang.Size = New System.Drawing.Size(424, 20)
        Me.txtAnhang.TabIndex = 11
        Me.txtAnhang.Text = ""
        '
        'btnLink
        '
        Me.btnLink.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLink.Location = New System.Drawing.Point(280, 128)
        Me.btnLink.Name = "btnLink"
        Me.btnLink.Size = New System.Drawing.Size(136, 20)
        Me.btnLink.TabIndex = 13
        Me.btnLink.Text = "Insert link"
        '
        'cboLink
        '
        Me.cboLink.ItemHeight = 13
        Me.cboLink.Location = New System.Drawing.Point(80, 128)
        Me.cboLink.Name = "cboLink"
        Me.cboLink.Size = New System.Drawing.Size(192, 21)
        Me.cboLink.TabIndex = 14
        '
        'btnVorschlag
        '
        Me.btnVorschlag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnVorschlag.Location = New System.Drawing.Point(280, 104)
        Me.btnVorschlag.Name = "btnVorschlag"
        Me.btnVorschlag.Size = New System.Drawing.Size(136, 20)
        Me.btnVorschlag.TabIndex = 15
        Me.btnVorschlag.Text = "Insert suggested text"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Link"
        '
        'grpNotiz
        '
        Me.grpNotiz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpNotiz.Controls.Add(Me.cboProj)
        Me.grpNotiz.Controls.Add(Me.Label5)
        Me.grpNotiz.Controls.Add(Me.cboUser)
        Me.grpNotiz.Controls.Add(Me.Label4)
        Me.grpNotiz.Controls.Add(Me.txtWiedervorlage)
        Me.grpNotiz.Controls.Add(Me.Label6)
        Me.grpNotiz.Controls.Add(Me.txtWiedervorlage_d)
        Me.grpNotiz.Controls.Add(Me.Label3)
        Me.grpNotiz.Controls.Add(Me.chkNotiz)
        Me.grpNotiz.Location = New System.Drawing.Point(511, 0)
        Me.grpNotiz.Name = "grpNotiz"
        Me.grpNotiz.Size = New System.Drawing.Size(392, 184)
        Me.grpNotiz.TabIndex = 17
        Me.grpNotiz.TabStop = False
        Me.grpNotiz.Text = "Note"
        '
        'cboProj
        '
        Me.cboProj.ItemHeight = 13
        Me.cboProj.Location = New System.Drawing.Point(139, 40)
        Me.cboProj.Name = "cboProj"
        Me.cboProj.Size = New System.Drawing.Size(240, 21)
        Me.cboProj.TabIndex = 49
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(88, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Project"
        '
        'cboUser
        '
        Me.cboUser.ItemHeight = 13
        Me.cboUser.Location = New System.Drawing.Point(243, 64)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(136, 21)
        Me.cboUser.TabIndex = 47
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(163, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 23)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "User"
        '
        'txtWiedervorlage
        '
        Me.txtWiedervorlage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWiedervorlage.Location = New System.Drawing.Point(16, 88)
        Me.txtWiedervorlage.MaxLength = 32000
        Me.txtWiedervorlage.Multiline = True
        Me.txtWiedervorlage.Name = "txtWiedervorlage"
        Me.txtWiedervorlage.Size = New System.Drawing.Size(368, 88)
        Me.txtWiedervorlage.TabIndex = 44
        Me.txtWiedervorlage.Text = ""
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(16, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Text"
        '
        'txtWiedervorlage_d
        '
        Me.txtWiedervorlage_d.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWiedervorlage_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtWiedervorlage_d.Location = New System.Drawing.Point(243, 16)
        Me.txtWiedervorlage_d.Name = "txtWiedervorlage_d"
        Me.txtWiedervorlage_d.Size = New System.Drawing.Size(136, 20)
        Me.txtWiedervorlage_d.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(163, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Reminder"
        '
        'chkNotiz
        '
        Me.chkNotiz.Checked = True
        Me.chkNotiz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNotiz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkNotiz.Location = New System.Drawing.Point(11, 16)
        Me.chkNotiz.Name = "chkNotiz"
        Me.chkNotiz.Size = New System.Drawing.Size(104, 20)
        Me.chkNotiz.TabIndex = 0
        Me.chkNotiz.Text = "Generate note"
        '
        'btnSpellCheck
        '
        Me.btnSpellCheck.Image = CType(resources.GetObject("btnSpellCheck.Image"), System.Drawing.Image)
        Me.btnSpellCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpellCheck.Location = New System.Drawing.Point(472, 120)
        Me.btnSpellCheck.Name = "btnSpellCheck"
        Me.btnSpellCheck.Size = New System.Drawing.Size(32, 32)
        Me.btnSpellCheck.TabIndex = 18
        '
        'lstLog
        '
        Me.lstLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstLog.Location = New System.Drawing.Point(320, 488)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(408, 56)
        Me.lstLog.TabIndex = 19
        Me.lstLog.Visible = False
        '
        'frmEmail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(920, 541)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.btnSpellCheck)
        Me.Controls.Add(Me.grpNotiz)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnVorschlag)
        Me.Controls.Add(Me.cboLink)
        Me.Controls.Add(Me.btnLink)
        Me.Controls.Add(Me.btnAnhang)
        Me.Controls.Add(Me.txtAnhang)
        Me.Controls.Add(Me.txtMaintext)
        Me.Controls.Add(Me.txtBetreff)
        Me.Controls.Add(Me.txtCC)
        Me.Controls.Add(Me.txtAn)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSenden)
        Me.Controls.Add(Me.cboVorschlag)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCC)
        Me.Controls.Add(Me.btnAn)
        Me.MinimumSize = New System.Drawing.Size(600, 488)
        Me.Name = "frmEmail"
        Me.Text = "Email"
        Me.grpNotiz.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
