Partial Class frmPurchaseDetXL
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblOrder_n As System.Windows.Forms.Label
    Friend WithEvents lblLoan_n As System.Windows.Forms.Label
    Friend WithEvents lblPart_n As System.Windows.Forms.Label
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents lblRec_Rem As System.Windows.Forms.Label
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents txtLoan_n As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtRec_Rem As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents cboProdLine As System.Windows.Forms.ComboBox
    Friend WithEvents lblProdLine As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMachine_n As System.Windows.Forms.TextBox
    Friend WithEvents btnLoan_n As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOrder_n = New System.Windows.Forms.Label
        Me.lblLoan_n = New System.Windows.Forms.Label
        Me.lblPart_n = New System.Windows.Forms.Label
        Me.lblItemDesc = New System.Windows.Forms.Label
        Me.lblRec_Rem = New System.Windows.Forms.Label
        Me.txtOrder_n = New System.Windows.Forms.TextBox
        Me.txtLoan_n = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtRec_Rem = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.txtPos = New System.Windows.Forms.TextBox
        Me.lblPos = New System.Windows.Forms.Label
        Me.cboProdLine = New System.Windows.Forms.ComboBox
        Me.lblProdLine = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.lblSN = New System.Windows.Forms.Label
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtMachine_n = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnLoan_n = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblOrder_n
        '
        Me.lblOrder_n.Location = New System.Drawing.Point(522, 48)
        Me.lblOrder_n.Name = "lblOrder_n"
        Me.lblOrder_n.Size = New System.Drawing.Size(56, 16)
        Me.lblOrder_n.TabIndex = 4
        Me.lblOrder_n.Text = "Order No."
        '
        'lblLoan_n
        '
        Me.lblLoan_n.Location = New System.Drawing.Point(120, 48)
        Me.lblLoan_n.Name = "lblLoan_n"
        Me.lblLoan_n.Size = New System.Drawing.Size(56, 16)
        Me.lblLoan_n.TabIndex = 2
        Me.lblLoan_n.Text = "Loan No."
        '
        'lblPart_n
        '
        Me.lblPart_n.Location = New System.Drawing.Point(16, 48)
        Me.lblPart_n.Name = "lblPart_n"
        Me.lblPart_n.Size = New System.Drawing.Size(48, 16)
        Me.lblPart_n.TabIndex = 1
        Me.lblPart_n.Text = "Part No."
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(250, 48)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(56, 16)
        Me.lblItemDesc.TabIndex = 3
        Me.lblItemDesc.Text = "ItemDesc"
        '
        'lblRec_Rem
        '
        Me.lblRec_Rem.Location = New System.Drawing.Point(626, 48)
        Me.lblRec_Rem.Name = "lblRec_Rem"
        Me.lblRec_Rem.Size = New System.Drawing.Size(56, 16)
        Me.lblRec_Rem.TabIndex = 5
        Me.lblRec_Rem.Text = "Rec Rem"
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Location = New System.Drawing.Point(522, 64)
        Me.txtOrder_n.MaxLength = 15
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(100, 20)
        Me.txtOrder_n.TabIndex = 7
        '
        'txtLoan_n
        '
        Me.txtLoan_n.Location = New System.Drawing.Point(120, 64)
        Me.txtLoan_n.MaxLength = 15
        Me.txtLoan_n.Name = "txtLoan_n"
        Me.txtLoan_n.Size = New System.Drawing.Size(100, 20)
        Me.txtLoan_n.TabIndex = 4
        '
        'txtPart_n
        '
        Me.txtPart_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPart_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtPart_n.Location = New System.Drawing.Point(16, 64)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(100, 20)
        Me.txtPart_n.TabIndex = 3
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(250, 64)
        Me.txtItemDesc.MaxLength = 250
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(160, 20)
        Me.txtItemDesc.TabIndex = 5
        '
        'txtRec_Rem
        '
        Me.txtRec_Rem.Location = New System.Drawing.Point(626, 64)
        Me.txtRec_Rem.MaxLength = 250
        Me.txtRec_Rem.Name = "txtRec_Rem"
        Me.txtRec_Rem.Size = New System.Drawing.Size(168, 20)
        Me.txtRec_Rem.TabIndex = 8
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(680, 104)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 12
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(584, 104)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 11
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtPos
        '
        Me.txtPos.Location = New System.Drawing.Point(48, 16)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.Size = New System.Drawing.Size(64, 20)
        Me.txtPos.TabIndex = 1
        '
        'lblPos
        '
        Me.lblPos.Location = New System.Drawing.Point(16, 16)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(24, 16)
        Me.lblPos.TabIndex = 27
        Me.lblPos.Text = "Pos"
        '
        'cboProdLine
        '
        Me.cboProdLine.DropDownWidth = 150
        Me.cboProdLine.Location = New System.Drawing.Point(120, 96)
        Me.cboProdLine.MaxDropDownItems = 20
        Me.cboProdLine.Name = "cboProdLine"
        Me.cboProdLine.Size = New System.Drawing.Size(168, 21)
        Me.cboProdLine.TabIndex = 9
        '
        'lblProdLine
        '
        Me.lblProdLine.Location = New System.Drawing.Point(16, 96)
        Me.lblProdLine.Name = "lblProdLine"
        Me.lblProdLine.Size = New System.Drawing.Size(100, 23)
        Me.lblProdLine.TabIndex = 280
        Me.lblProdLine.Text = "ProdLine"
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(418, 64)
        Me.txtSN.MaxLength = 15
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(100, 20)
        Me.txtSN.TabIndex = 6
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(418, 48)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(56, 16)
        Me.lblSN.TabIndex = 282
        Me.lblSN.Text = "SN"
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(120, 16)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(104, 23)
        Me.btnItem.TabIndex = 2
        Me.btnItem.Text = "Item"
        '
        'txtMachine_n
        '
        Me.txtMachine_n.Location = New System.Drawing.Point(376, 96)
        Me.txtMachine_n.MaxLength = 10
        Me.txtMachine_n.Name = "txtMachine_n"
        Me.txtMachine_n.Size = New System.Drawing.Size(160, 20)
        Me.txtMachine_n.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(304, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 285
        Me.Label1.Text = "Machine No"
        '
        'btnLoan_n
        '
        Me.btnLoan_n.Location = New System.Drawing.Point(220, 62)
        Me.btnLoan_n.Name = "btnLoan_n"
        Me.btnLoan_n.Size = New System.Drawing.Size(24, 23)
        Me.btnLoan_n.TabIndex = 286
        Me.btnLoan_n.Text = "..."
        Me.btnLoan_n.UseVisualStyleBackColor = True
        '
        'frmPurchaseDetXL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(816, 142)
        Me.Controls.Add(Me.btnLoan_n)
        Me.Controls.Add(Me.txtMachine_n)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.cboProdLine)
        Me.Controls.Add(Me.lblProdLine)
        Me.Controls.Add(Me.txtPos)
        Me.Controls.Add(Me.lblPos)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.txtLoan_n)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtRec_Rem)
        Me.Controls.Add(Me.lblOrder_n)
        Me.Controls.Add(Me.lblLoan_n)
        Me.Controls.Add(Me.lblPart_n)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.lblRec_Rem)
        Me.Name = "frmPurchaseDetXL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purchase Details XL"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
