<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchMinMaxDet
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

    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblOrdered As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtOrdered As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents lblPart_n As System.Windows.Forms.Label
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents lblWarehouse As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtWarehouse As System.Windows.Forms.TextBox
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents lblQtyinWH As System.Windows.Forms.Label
    Friend WithEvents lblVK As System.Windows.Forms.Label
    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents lblTotalCost As System.Windows.Forms.Label
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents txtMax As System.Windows.Forms.TextBox
    Friend WithEvents txtQtyinWH As System.Windows.Forms.TextBox
    Friend WithEvents txtListprice As System.Windows.Forms.TextBox
    Friend WithEvents txtCostFC As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalCost As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPart_n = New System.Windows.Forms.Label
        Me.lblItemDesc = New System.Windows.Forms.Label
        Me.lblWarehouse = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.lblOrdered = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtWarehouse = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtOrdered = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.lblMin = New System.Windows.Forms.Label
        Me.lblMax = New System.Windows.Forms.Label
        Me.lblQtyinWH = New System.Windows.Forms.Label
        Me.lblVK = New System.Windows.Forms.Label
        Me.lblCost = New System.Windows.Forms.Label
        Me.lblTotalCost = New System.Windows.Forms.Label
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.txtMax = New System.Windows.Forms.TextBox
        Me.txtQtyinWH = New System.Windows.Forms.TextBox
        Me.txtListprice = New System.Windows.Forms.TextBox
        Me.txtCostFC = New System.Windows.Forms.TextBox
        Me.txtTotalCost = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblPart_n
        '
        Me.lblPart_n.Location = New System.Drawing.Point(16, 16)
        Me.lblPart_n.Name = "lblPart_n"
        Me.lblPart_n.Size = New System.Drawing.Size(40, 16)
        Me.lblPart_n.TabIndex = 4
        Me.lblPart_n.Text = "Part_n"
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(47, 66)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(56, 16)
        Me.lblItemDesc.TabIndex = 6
        Me.lblItemDesc.Text = "Item Desc"
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(109, 16)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(64, 16)
        Me.lblWarehouse.TabIndex = 8
        Me.lblWarehouse.Text = "Warehouse"
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(205, 16)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(24, 16)
        Me.lblQty.TabIndex = 10
        Me.lblQty.Text = "Qty"
        '
        'lblOrdered
        '
        Me.lblOrdered.Location = New System.Drawing.Point(253, 16)
        Me.lblOrdered.Name = "lblOrdered"
        Me.lblOrdered.Size = New System.Drawing.Size(48, 16)
        Me.lblOrdered.TabIndex = 12
        Me.lblOrdered.Text = "Ordered"
        '
        'txtPart_n
        '
        Me.txtPart_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPart_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtPart_n.Location = New System.Drawing.Point(16, 40)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(88, 20)
        Me.txtPart_n.TabIndex = 1
        Me.txtPart_n.TabStop = False
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Enabled = False
        Me.txtItemDesc.Location = New System.Drawing.Point(109, 66)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.ReadOnly = True
        Me.txtItemDesc.Size = New System.Drawing.Size(280, 20)
        Me.txtItemDesc.TabIndex = 2
        Me.txtItemDesc.TabStop = False
        '
        'txtWarehouse
        '
        Me.txtWarehouse.Enabled = False
        Me.txtWarehouse.Location = New System.Drawing.Point(109, 40)
        Me.txtWarehouse.Name = "txtWarehouse"
        Me.txtWarehouse.ReadOnly = True
        Me.txtWarehouse.Size = New System.Drawing.Size(88, 20)
        Me.txtWarehouse.TabIndex = 3
        Me.txtWarehouse.TabStop = False
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(205, 40)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(40, 20)
        Me.txtQty.TabIndex = 4
        '
        'txtOrdered
        '
        Me.txtOrdered.Enabled = False
        Me.txtOrdered.Location = New System.Drawing.Point(253, 40)
        Me.txtOrdered.Name = "txtOrdered"
        Me.txtOrdered.ReadOnly = True
        Me.txtOrdered.Size = New System.Drawing.Size(40, 20)
        Me.txtOrdered.TabIndex = 5
        Me.txtOrdered.TabStop = False
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(559, 83)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 13
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(463, 83)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 12
        Me.btnAbbrechen.Text = "Cancel"
        '
        'lblMin
        '
        Me.lblMin.Location = New System.Drawing.Point(301, 16)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(24, 13)
        Me.lblMin.TabIndex = 27
        Me.lblMin.Text = "Min"
        '
        'lblMax
        '
        Me.lblMax.Location = New System.Drawing.Point(349, 16)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(32, 13)
        Me.lblMax.TabIndex = 28
        Me.lblMax.Text = "Max"
        '
        'lblQtyinWH
        '
        Me.lblQtyinWH.Location = New System.Drawing.Point(389, 16)
        Me.lblQtyinWH.Name = "lblQtyinWH"
        Me.lblQtyinWH.Size = New System.Drawing.Size(60, 13)
        Me.lblQtyinWH.TabIndex = 29
        Me.lblQtyinWH.Text = "Qty in WH"
        '
        'lblVK
        '
        Me.lblVK.Location = New System.Drawing.Point(453, 16)
        Me.lblVK.Name = "lblVK"
        Me.lblVK.Size = New System.Drawing.Size(36, 13)
        Me.lblVK.TabIndex = 30
        Me.lblVK.Text = "VK (€)"
        '
        'lblCost
        '
        Me.lblCost.Location = New System.Drawing.Point(513, 16)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(32, 13)
        Me.lblCost.TabIndex = 31
        Me.lblCost.Text = "Cost"
        '
        'lblTotalCost
        '
        Me.lblTotalCost.Location = New System.Drawing.Point(583, 16)
        Me.lblTotalCost.Name = "lblTotalCost"
        Me.lblTotalCost.Size = New System.Drawing.Size(60, 13)
        Me.lblTotalCost.TabIndex = 32
        Me.lblTotalCost.Text = "Total Cost"
        '
        'txtMin
        '
        Me.txtMin.Enabled = False
        Me.txtMin.Location = New System.Drawing.Point(301, 40)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.ReadOnly = True
        Me.txtMin.Size = New System.Drawing.Size(40, 20)
        Me.txtMin.TabIndex = 6
        Me.txtMin.TabStop = False
        '
        'txtMax
        '
        Me.txtMax.Enabled = False
        Me.txtMax.Location = New System.Drawing.Point(349, 40)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.ReadOnly = True
        Me.txtMax.Size = New System.Drawing.Size(40, 20)
        Me.txtMax.TabIndex = 7
        Me.txtMax.TabStop = False
        '
        'txtQtyinWH
        '
        Me.txtQtyinWH.Enabled = False
        Me.txtQtyinWH.Location = New System.Drawing.Point(397, 40)
        Me.txtQtyinWH.Name = "txtQtyinWH"
        Me.txtQtyinWH.ReadOnly = True
        Me.txtQtyinWH.Size = New System.Drawing.Size(40, 20)
        Me.txtQtyinWH.TabIndex = 8
        Me.txtQtyinWH.TabStop = False
        '
        'txtListprice
        '
        Me.txtListprice.Enabled = False
        Me.txtListprice.Location = New System.Drawing.Point(443, 40)
        Me.txtListprice.Name = "txtListprice"
        Me.txtListprice.ReadOnly = True
        Me.txtListprice.Size = New System.Drawing.Size(64, 20)
        Me.txtListprice.TabIndex = 9
        Me.txtListprice.TabStop = False
        '
        'txtCostFC
        '
        Me.txtCostFC.Enabled = False
        Me.txtCostFC.Location = New System.Drawing.Point(513, 40)
        Me.txtCostFC.Name = "txtCostFC"
        Me.txtCostFC.ReadOnly = True
        Me.txtCostFC.Size = New System.Drawing.Size(64, 20)
        Me.txtCostFC.TabIndex = 10
        Me.txtCostFC.TabStop = False
        '
        'txtTotalCost
        '
        Me.txtTotalCost.Enabled = False
        Me.txtTotalCost.Location = New System.Drawing.Point(583, 40)
        Me.txtTotalCost.Name = "txtTotalCost"
        Me.txtTotalCost.ReadOnly = True
        Me.txtTotalCost.Size = New System.Drawing.Size(64, 20)
        Me.txtTotalCost.TabIndex = 11
        Me.txtTotalCost.TabStop = False
        '
        'frmPurchMinMaxDet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(701, 141)
        Me.Controls.Add(Me.txtTotalCost)
        Me.Controls.Add(Me.txtCostFC)
        Me.Controls.Add(Me.txtListprice)
        Me.Controls.Add(Me.txtQtyinWH)
        Me.Controls.Add(Me.txtMax)
        Me.Controls.Add(Me.txtMin)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtWarehouse)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.txtOrdered)
        Me.Controls.Add(Me.lblTotalCost)
        Me.Controls.Add(Me.lblCost)
        Me.Controls.Add(Me.lblVK)
        Me.Controls.Add(Me.lblQtyinWH)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblPart_n)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.lblWarehouse)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblOrdered)
        Me.Name = "frmPurchMinMaxDet"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
