Partial Class frmMaschineContractConf
    Inherits System.Windows.Forms.Form

#Region " Windows-Formular-Designer-Code "

    'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows-Formular-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows-Formular-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows-Formular-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblContractStart_d As System.Windows.Forms.Label
    Friend WithEvents lblContractEnd_d As System.Windows.Forms.Label
    Friend WithEvents lblWarrstart_d As System.Windows.Forms.Label
    Friend WithEvents lblWarrend_d As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents txtContractStart_d As System.Windows.Forms.TextBox
    Friend WithEvents txtContractEnd_d As System.Windows.Forms.TextBox
    Friend WithEvents txtWarrstart_d As System.Windows.Forms.TextBox
    Friend WithEvents txtWarrend_d As System.Windows.Forms.TextBox
    Friend WithEvents cboLevel As BriteVan.clsComboBox
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblLevel = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.lblContractStart_d = New System.Windows.Forms.Label
        Me.lblContractEnd_d = New System.Windows.Forms.Label
        Me.lblWarrstart_d = New System.Windows.Forms.Label
        Me.lblWarrend_d = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.txtContractStart_d = New System.Windows.Forms.TextBox
        Me.txtContractEnd_d = New System.Windows.Forms.TextBox
        Me.txtWarrstart_d = New System.Windows.Forms.TextBox
        Me.txtWarrend_d = New System.Windows.Forms.TextBox
        Me.cboLevel = New BriteVan.clsComboBox
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblLevel
        '
        Me.lblLevel.Location = New System.Drawing.Point(8, 64)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.TabIndex = 8
        Me.lblLevel.Text = "Level"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(8, 88)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(88, 23)
        Me.lblSN.TabIndex = 12
        Me.lblSN.Text = "SN"
        '
        'lblContractStart_d
        '
        Me.lblContractStart_d.Location = New System.Drawing.Point(8, 112)
        Me.lblContractStart_d.Name = "lblContractStart_d"
        Me.lblContractStart_d.Size = New System.Drawing.Size(88, 23)
        Me.lblContractStart_d.TabIndex = 16
        Me.lblContractStart_d.Text = "ContractStart_d"
        '
        'lblContractEnd_d
        '
        Me.lblContractEnd_d.Location = New System.Drawing.Point(8, 136)
        Me.lblContractEnd_d.Name = "lblContractEnd_d"
        Me.lblContractEnd_d.Size = New System.Drawing.Size(88, 23)
        Me.lblContractEnd_d.TabIndex = 18
        Me.lblContractEnd_d.Text = "ContractEnd_d"
        '
        'lblWarrstart_d
        '
        Me.lblWarrstart_d.Location = New System.Drawing.Point(264, 112)
        Me.lblWarrstart_d.Name = "lblWarrstart_d"
        Me.lblWarrstart_d.Size = New System.Drawing.Size(88, 23)
        Me.lblWarrstart_d.TabIndex = 20
        Me.lblWarrstart_d.Text = "Warrstart_d"
        '
        'lblWarrend_d
        '
        Me.lblWarrend_d.Location = New System.Drawing.Point(264, 136)
        Me.lblWarrend_d.Name = "lblWarrend_d"
        Me.lblWarrend_d.Size = New System.Drawing.Size(88, 23)
        Me.lblWarrend_d.TabIndex = 22
        Me.lblWarrend_d.Text = "Warrend_d"
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(8, 160)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(88, 23)
        Me.lblComment.TabIndex = 24
        Me.lblComment.Text = "Comment"
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(104, 88)
        Me.txtSN.MaxLength = 50
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(112, 20)
        Me.txtSN.TabIndex = 5
        Me.txtSN.Text = ""
        '
        'txtContractStart_d
        '
        Me.txtContractStart_d.Location = New System.Drawing.Point(104, 112)
        Me.txtContractStart_d.Name = "txtContractStart_d"
        Me.txtContractStart_d.Size = New System.Drawing.Size(112, 20)
        Me.txtContractStart_d.TabIndex = 6
        Me.txtContractStart_d.Text = ""
        '
        'txtContractEnd_d
        '
        Me.txtContractEnd_d.Location = New System.Drawing.Point(104, 136)
        Me.txtContractEnd_d.Name = "txtContractEnd_d"
        Me.txtContractEnd_d.Size = New System.Drawing.Size(112, 20)
        Me.txtContractEnd_d.TabIndex = 7
        Me.txtContractEnd_d.Text = ""
        '
        'txtWarrstart_d
        '
        Me.txtWarrstart_d.Location = New System.Drawing.Point(360, 112)
        Me.txtWarrstart_d.Name = "txtWarrstart_d"
        Me.txtWarrstart_d.Size = New System.Drawing.Size(112, 20)
        Me.txtWarrstart_d.TabIndex = 8
        Me.txtWarrstart_d.Text = ""
        '
        'txtWarrend_d
        '
        Me.txtWarrend_d.Location = New System.Drawing.Point(360, 136)
        Me.txtWarrend_d.Name = "txtWarrend_d"
        Me.txtWarrend_d.Size = New System.Drawing.Size(112, 20)
        Me.txtWarrend_d.TabIndex = 9
        Me.txtWarrend_d.Text = ""
        '
        'cboLevel
        '
        Me.cboLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLevel.DropDownWidth = 150
        Me.cboLevel.Location = New System.Drawing.Point(104, 64)
        Me.cboLevel.MaxDropDownItems = 20
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(112, 21)
        Me.cboLevel.TabIndex = 4
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(8, 24)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(88, 23)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "Part"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(104, 40)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.ReadOnly = True
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 3
        Me.txtItemDesc.TabStop = False
        Me.txtItemDesc.Text = ""
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(104, 16)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(112, 20)
        Me.txtPart_n.TabIndex = 2
        Me.txtPart_n.Text = ""
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(104, 160)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(368, 136)
        Me.txtComment.TabIndex = 10
        Me.txtComment.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(392, 304)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 12
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(312, 304)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 11
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmMaschineContractConf
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(488, 341)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.cboLevel)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.lblContractStart_d)
        Me.Controls.Add(Me.txtContractStart_d)
        Me.Controls.Add(Me.lblContractEnd_d)
        Me.Controls.Add(Me.txtContractEnd_d)
        Me.Controls.Add(Me.lblWarrstart_d)
        Me.Controls.Add(Me.txtWarrstart_d)
        Me.Controls.Add(Me.lblWarrend_d)
        Me.Controls.Add(Me.txtWarrend_d)
        Me.Controls.Add(Me.lblComment)
        Me.Name = "frmMaschineContractConf"
        Me.Text = "Contract Configuration"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
