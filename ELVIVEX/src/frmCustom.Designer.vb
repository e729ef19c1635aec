<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustom
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.txtCustoms_ProfInvVal = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtCustoms_d = New System.Windows.Forms.TextBox
        Me.Customs_d = New System.Windows.Forms.Label
        Me.txtCustoms_AccountInvVal = New System.Windows.Forms.TextBox
        Me.txtCustoms_n = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCustoms_AccInvNum = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.txtItem_n = New System.Windows.Forms.TextBox
        Me.txtRef_n = New System.Windows.Forms.TextBox
        Me.txtBin = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblItem_n = New System.Windows.Forms.Label
        Me.lblRef_n = New System.Windows.Forms.Label
        Me.txtForwader = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtVEN_d = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboFNDCurrency = New BriteVan.clsComboBox
        Me.cboVENCurrency = New BriteVan.clsComboBox
        Me.SuspendLayout()
        '
        'txtCustoms_ProfInvVal
        '
        Me.txtCustoms_ProfInvVal.Location = New System.Drawing.Point(168, 216)
        Me.txtCustoms_ProfInvVal.MaxLength = 40
        Me.txtCustoms_ProfInvVal.Name = "txtCustoms_ProfInvVal"
        Me.txtCustoms_ProfInvVal.Size = New System.Drawing.Size(96, 20)
        Me.txtCustoms_ProfInvVal.TabIndex = 8
        Me.txtCustoms_ProfInvVal.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 216)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 16)
        Me.Label14.TabIndex = 141
        Me.Label14.Text = "Proforma-Invoice Value"
        '
        'txtCustoms_d
        '
        Me.txtCustoms_d.Location = New System.Drawing.Point(168, 192)
        Me.txtCustoms_d.MaxLength = 60
        Me.txtCustoms_d.Name = "txtCustoms_d"
        Me.txtCustoms_d.Size = New System.Drawing.Size(160, 20)
        Me.txtCustoms_d.TabIndex = 7
        Me.txtCustoms_d.Text = ""
        '
        'Customs_d
        '
        Me.Customs_d.Location = New System.Drawing.Point(8, 192)
        Me.Customs_d.Name = "Customs_d"
        Me.Customs_d.Size = New System.Drawing.Size(104, 16)
        Me.Customs_d.TabIndex = 140
        Me.Customs_d.Text = "Fwd-Invoice Date"
        '
        'txtCustoms_AccountInvVal
        '
        Me.txtCustoms_AccountInvVal.Location = New System.Drawing.Point(168, 240)
        Me.txtCustoms_AccountInvVal.MaxLength = 40
        Me.txtCustoms_AccountInvVal.Name = "txtCustoms_AccountInvVal"
        Me.txtCustoms_AccountInvVal.Size = New System.Drawing.Size(96, 20)
        Me.txtCustoms_AccountInvVal.TabIndex = 10
        Me.txtCustoms_AccountInvVal.Text = ""
        '
        'txtCustoms_n
        '
        Me.txtCustoms_n.Location = New System.Drawing.Point(168, 168)
        Me.txtCustoms_n.MaxLength = 60
        Me.txtCustoms_n.Name = "txtCustoms_n"
        Me.txtCustoms_n.Size = New System.Drawing.Size(160, 20)
        Me.txtCustoms_n.TabIndex = 6
        Me.txtCustoms_n.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 16)
        Me.Label6.TabIndex = 138
        Me.Label6.Text = "Ven-Accounting-Invoice Value"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "Fwd-Invoive No."
        '
        'txtCustoms_AccInvNum
        '
        Me.txtCustoms_AccInvNum.Location = New System.Drawing.Point(168, 264)
        Me.txtCustoms_AccInvNum.MaxLength = 40
        Me.txtCustoms_AccInvNum.Name = "txtCustoms_AccInvNum"
        Me.txtCustoms_AccInvNum.Size = New System.Drawing.Size(160, 20)
        Me.txtCustoms_AccInvNum.TabIndex = 12
        Me.txtCustoms_AccInvNum.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 12)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "Ven-Invoice Number"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(256, 328)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(72, 23)
        Me.btnAbbrechen.TabIndex = 15
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(168, 328)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.TabIndex = 14
        Me.btnSpeichern.Text = "Save"
        '
        'txtItem_n
        '
        Me.txtItem_n.Location = New System.Drawing.Point(168, 56)
        Me.txtItem_n.MaxLength = 40
        Me.txtItem_n.Name = "txtItem_n"
        Me.txtItem_n.ReadOnly = True
        Me.txtItem_n.Size = New System.Drawing.Size(160, 20)
        Me.txtItem_n.TabIndex = 2
        Me.txtItem_n.Text = ""
        '
        'txtRef_n
        '
        Me.txtRef_n.Location = New System.Drawing.Point(168, 32)
        Me.txtRef_n.MaxLength = 60
        Me.txtRef_n.Name = "txtRef_n"
        Me.txtRef_n.ReadOnly = True
        Me.txtRef_n.Size = New System.Drawing.Size(160, 20)
        Me.txtRef_n.TabIndex = 1
        Me.txtRef_n.Text = ""
        '
        'txtBin
        '
        Me.txtBin.Location = New System.Drawing.Point(168, 80)
        Me.txtBin.MaxLength = 40
        Me.txtBin.Name = "txtBin"
        Me.txtBin.ReadOnly = True
        Me.txtBin.Size = New System.Drawing.Size(160, 20)
        Me.txtBin.TabIndex = 3
        Me.txtBin.Text = ""
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(168, 104)
        Me.txtQty.MaxLength = 60
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(48, 20)
        Me.txtQty.TabIndex = 4
        Me.txtQty.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "Qty"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 155
        Me.Label3.Text = "Bin"
        '
        'lblItem_n
        '
        Me.lblItem_n.Location = New System.Drawing.Point(8, 56)
        Me.lblItem_n.Name = "lblItem_n"
        Me.lblItem_n.Size = New System.Drawing.Size(104, 16)
        Me.lblItem_n.TabIndex = 156
        Me.lblItem_n.Text = "Item_n"
        '
        'lblRef_n
        '
        Me.lblRef_n.Location = New System.Drawing.Point(8, 32)
        Me.lblRef_n.Name = "lblRef_n"
        Me.lblRef_n.Size = New System.Drawing.Size(104, 16)
        Me.lblRef_n.TabIndex = 157
        Me.lblRef_n.Text = "Ref_n"
        '
        'txtForwader
        '
        Me.txtForwader.Location = New System.Drawing.Point(168, 144)
        Me.txtForwader.MaxLength = 250
        Me.txtForwader.Name = "txtForwader"
        Me.txtForwader.Size = New System.Drawing.Size(160, 20)
        Me.txtForwader.TabIndex = 5
        Me.txtForwader.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 159
        Me.Label4.Text = "Forwader"
        '
        'txtVEN_d
        '
        Me.txtVEN_d.Location = New System.Drawing.Point(168, 288)
        Me.txtVEN_d.MaxLength = 60
        Me.txtVEN_d.Name = "txtVEN_d"
        Me.txtVEN_d.Size = New System.Drawing.Size(160, 20)
        Me.txtVEN_d.TabIndex = 13
        Me.txtVEN_d.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 288)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 161
        Me.Label7.Text = "Ven-Date"
        '
        'cboFNDCurrency
        '
        Me.cboFNDCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboFNDCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFNDCurrency.DropDownWidth = 150
        Me.cboFNDCurrency.Location = New System.Drawing.Point(272, 216)
        Me.cboFNDCurrency.MaxDropDownItems = 20
        Me.cboFNDCurrency.Name = "cboFNDCurrency"
        Me.cboFNDCurrency.Size = New System.Drawing.Size(56, 21)
        Me.cboFNDCurrency.TabIndex = 9
        '
        'cboVENCurrency
        '
        Me.cboVENCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboVENCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVENCurrency.DropDownWidth = 150
        Me.cboVENCurrency.Location = New System.Drawing.Point(272, 240)
        Me.cboVENCurrency.MaxDropDownItems = 20
        Me.cboVENCurrency.Name = "cboVENCurrency"
        Me.cboVENCurrency.Size = New System.Drawing.Size(56, 21)
        Me.cboVENCurrency.TabIndex = 11
        '
        'frmCustom
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(344, 366)
        Me.Controls.Add(Me.cboVENCurrency)
        Me.Controls.Add(Me.cboFNDCurrency)
        Me.Controls.Add(Me.txtVEN_d)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtForwader)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblRef_n)
        Me.Controls.Add(Me.lblItem_n)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtItem_n)
        Me.Controls.Add(Me.txtRef_n)
        Me.Controls.Add(Me.txtBin)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.txtCustoms_AccInvNum)
        Me.Controls.Add(Me.txtCustoms_ProfInvVal)
        Me.Controls.Add(Me.txtCustoms_d)
        Me.Controls.Add(Me.txtCustoms_AccountInvVal)
        Me.Controls.Add(Me.txtCustoms_n)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Customs_d)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmCustom"
        Me.Text = "Custom"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents txtCustoms_d As System.Windows.Forms.TextBox
    Friend WithEvents Customs_d As System.Windows.Forms.Label
    Friend WithEvents txtCustoms_AccountInvVal As System.Windows.Forms.TextBox
    Friend WithEvents txtCustoms_n As System.Windows.Forms.TextBox
    Friend WithEvents txtCustoms_AccInvNum As System.Windows.Forms.TextBox
    Friend WithEvents txtCustoms_ProfInvVal As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtBin As System.Windows.Forms.TextBox
    Friend WithEvents txtItem_n As System.Windows.Forms.TextBox
    Friend WithEvents txtRef_n As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblItem_n As System.Windows.Forms.Label
    Friend WithEvents lblRef_n As System.Windows.Forms.Label
    Friend WithEvents txtForwader As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtVEN_d As System.Windows.Forms.TextBox
    Friend WithEvents cboFNDCurrency As BriteVan.clsComboBox
    Friend WithEvents cboVENCurrency As BriteVan.clsComboBox

End Class
