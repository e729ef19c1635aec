<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntransitDet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblQtyShip As System.Windows.Forms.Label
    Friend WithEvents lblQtyShipTot As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtQtyShip As System.Windows.Forms.TextBox
    Friend WithEvents txtQtyShipTot As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cboWfro As BriteVan.clsComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents bntPurchase As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents txtQtyinWr As System.Windows.Forms.TextBox
    Friend WithEvents lblBinTo As System.Windows.Forms.Label
    Friend WithEvents lblBinFr As System.Windows.Forms.Label
    Friend WithEvents txtBinFr As System.Windows.Forms.TextBox
    Friend WithEvents txtBin As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblQty = New System.Windows.Forms.Label
        Me.lblBinTo = New System.Windows.Forms.Label
        Me.lblQtyShip = New System.Windows.Forms.Label
        Me.lblQtyShipTot = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtBin = New System.Windows.Forms.TextBox
        Me.txtQtyShip = New System.Windows.Forms.TextBox
        Me.txtQtyShipTot = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.cboWfro = New BriteVan.clsComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.bntPurchase = New System.Windows.Forms.Button
        Me.txtQtyinWr = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblBinFr = New System.Windows.Forms.Label
        Me.txtBinFr = New System.Windows.Forms.TextBox
        Me.lblItemDesc = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(448, 56)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(40, 16)
        Me.lblQty.TabIndex = 11
        Me.lblQty.Text = "Qty"
        '
        'lblBinTo
        '
        Me.lblBinTo.Location = New System.Drawing.Point(616, 56)
        Me.lblBinTo.Name = "lblBinTo"
        Me.lblBinTo.Size = New System.Drawing.Size(56, 16)
        Me.lblBinTo.TabIndex = 13
        Me.lblBinTo.Text = "New Bin"
        '
        'lblQtyShip
        '
        Me.lblQtyShip.Location = New System.Drawing.Point(504, 56)
        Me.lblQtyShip.Name = "lblQtyShip"
        Me.lblQtyShip.Size = New System.Drawing.Size(48, 16)
        Me.lblQtyShip.TabIndex = 15
        Me.lblQtyShip.Text = "Qty Ship"
        '
        'lblQtyShipTot
        '
        Me.lblQtyShipTot.Location = New System.Drawing.Point(560, 48)
        Me.lblQtyShipTot.Name = "lblQtyShipTot"
        Me.lblQtyShipTot.Size = New System.Drawing.Size(48, 24)
        Me.lblQtyShipTot.TabIndex = 17
        Me.lblQtyShipTot.Text = "Qty Ship Total"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(448, 80)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(48, 20)
        Me.txtQty.TabIndex = 7
        Me.txtQty.Text = ""
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(16, 80)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(96, 20)
        Me.txtPart_n.TabIndex = 5
        Me.txtPart_n.Text = ""
        '
        'txtBin
        '
        Me.txtBin.Location = New System.Drawing.Point(616, 80)
        Me.txtBin.MaxLength = 25
        Me.txtBin.Name = "txtBin"
        Me.txtBin.Size = New System.Drawing.Size(104, 20)
        Me.txtBin.TabIndex = 10
        Me.txtBin.Text = ""
        '
        'txtQtyShip
        '
        Me.txtQtyShip.Location = New System.Drawing.Point(504, 80)
        Me.txtQtyShip.Name = "txtQtyShip"
        Me.txtQtyShip.Size = New System.Drawing.Size(48, 20)
        Me.txtQtyShip.TabIndex = 8
        Me.txtQtyShip.Text = "0"
        '
        'txtQtyShipTot
        '
        Me.txtQtyShipTot.Enabled = False
        Me.txtQtyShipTot.Location = New System.Drawing.Point(560, 80)
        Me.txtQtyShipTot.Name = "txtQtyShipTot"
        Me.txtQtyShipTot.Size = New System.Drawing.Size(48, 20)
        Me.txtQtyShipTot.TabIndex = 9
        Me.txtQtyShipTot.Text = "0"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(632, 120)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 24)
        Me.btnSpeichern.TabIndex = 13
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(536, 120)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 24)
        Me.btnAbbrechen.TabIndex = 12
        Me.btnAbbrechen.Text = "Cancel"
        '
        'cboWfro
        '
        Me.cboWfro.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWfro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWfro.DropDownWidth = 250
        Me.cboWfro.Location = New System.Drawing.Point(120, 16)
        Me.cboWfro.Name = "cboWfro"
        Me.cboWfro.Size = New System.Drawing.Size(160, 21)
        Me.cboWfro.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Warehouse from"
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(16, 56)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(96, 24)
        Me.btnItem.TabIndex = 4
        Me.btnItem.Text = "Item"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(120, 80)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.ReadOnly = True
        Me.txtItemDesc.Size = New System.Drawing.Size(320, 20)
        Me.txtItemDesc.TabIndex = 6
        Me.txtItemDesc.TabStop = False
        Me.txtItemDesc.Text = ""
        '
        'bntPurchase
        '
        Me.bntPurchase.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bntPurchase.Location = New System.Drawing.Point(16, 120)
        Me.bntPurchase.Name = "bntPurchase"
        Me.bntPurchase.Size = New System.Drawing.Size(88, 24)
        Me.bntPurchase.TabIndex = 11
        Me.bntPurchase.Text = "Purchase"
        '
        'txtQtyinWr
        '
        Me.txtQtyinWr.Location = New System.Drawing.Point(480, 16)
        Me.txtQtyinWr.Name = "txtQtyinWr"
        Me.txtQtyinWr.ReadOnly = True
        Me.txtQtyinWr.Size = New System.Drawing.Size(48, 20)
        Me.txtQtyinWr.TabIndex = 2
        Me.txtQtyinWr.TabStop = False
        Me.txtQtyinWr.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(360, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Qty in Warehouse"
        '
        'lblBinFr
        '
        Me.lblBinFr.Location = New System.Drawing.Point(608, 16)
        Me.lblBinFr.Name = "lblBinFr"
        Me.lblBinFr.Size = New System.Drawing.Size(32, 23)
        Me.lblBinFr.TabIndex = 5
        Me.lblBinFr.Text = "Bin"
        '
        'txtBinFr
        '
        Me.txtBinFr.Location = New System.Drawing.Point(664, 16)
        Me.txtBinFr.Name = "txtBinFr"
        Me.txtBinFr.ReadOnly = True
        Me.txtBinFr.Size = New System.Drawing.Size(56, 20)
        Me.txtBinFr.TabIndex = 3
        Me.txtBinFr.TabStop = False
        Me.txtBinFr.Text = ""
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(120, 56)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(52, 16)
        Me.lblItemDesc.TabIndex = 9
        Me.lblItemDesc.Text = "ItemDesc"
        '
        'frmIntransitDet
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 158)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.lblBinFr)
        Me.Controls.Add(Me.txtBinFr)
        Me.Controls.Add(Me.txtQtyinWr)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtBin)
        Me.Controls.Add(Me.txtQtyShip)
        Me.Controls.Add(Me.txtQtyShipTot)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bntPurchase)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.cboWfro)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblBinTo)
        Me.Controls.Add(Me.lblQtyShip)
        Me.Controls.Add(Me.lblQtyShipTot)
        Me.Name = "frmIntransitDet"
        Me.Text = "Intransit Details"
        Me.ResumeLayout(False)

    End Sub

End Class
