Partial Class frmReceiveDet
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
    Friend WithEvents lblItem_n As System.Windows.Forms.Label
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents lblQty_Rec As System.Windows.Forms.Label
    Friend WithEvents lblQty_Rec_Tot As System.Windows.Forms.Label
    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents lblRec_Rem As System.Windows.Forms.Label

    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtItem_n As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtQty_Rec As System.Windows.Forms.TextBox
    Friend WithEvents txtQty_Rec_Tot As System.Windows.Forms.TextBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtQtyOpen As System.Windows.Forms.TextBox
    Friend WithEvents txtCostFC As System.Windows.Forms.TextBox

    Friend WithEvents txtRec_Rem As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblQtyOpen As System.Windows.Forms.Label
    Friend WithEvents lblUSListCost As System.Windows.Forms.Label
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
    Friend WithEvents cboWrhs As System.Windows.Forms.ComboBox
    Friend WithEvents lblWarehouse As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblQty = New System.Windows.Forms.Label
        Me.lblItem_n = New System.Windows.Forms.Label
        Me.lblItemDesc = New System.Windows.Forms.Label
        Me.lblQty_Rec = New System.Windows.Forms.Label
        Me.lblQty_Rec_Tot = New System.Windows.Forms.Label
        Me.lblCost = New System.Windows.Forms.Label
        Me.lblRec_Rem = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtItem_n = New System.Windows.Forms.TextBox
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtQty_Rec = New System.Windows.Forms.TextBox
        Me.txtQty_Rec_Tot = New System.Windows.Forms.TextBox
        Me.txtCost = New System.Windows.Forms.TextBox
        Me.txtRec_Rem = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.lblUSListCost = New System.Windows.Forms.Label
        Me.txtCostFC = New System.Windows.Forms.TextBox
        Me.lblQtyOpen = New System.Windows.Forms.Label
        Me.txtQtyOpen = New System.Windows.Forms.TextBox
        Me.txtPart_ID = New System.Windows.Forms.TextBox
        Me.txtCurrency = New System.Windows.Forms.TextBox
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.cboWrhs = New System.Windows.Forms.ComboBox
        Me.lblWarehouse = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(8, 16)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(24, 16)
        Me.lblQty.TabIndex = 1
        Me.lblQty.Text = "Qty"
        '
        'lblItem_n
        '
        Me.lblItem_n.Location = New System.Drawing.Point(40, 16)
        Me.lblItem_n.Name = "lblItem_n"
        Me.lblItem_n.Size = New System.Drawing.Size(88, 16)
        Me.lblItem_n.TabIndex = 2
        Me.lblItem_n.Text = "Item No."
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(136, 16)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(100, 16)
        Me.lblItemDesc.TabIndex = 3
        Me.lblItemDesc.Text = "ItemDesc"
        '
        'lblQty_Rec
        '
        Me.lblQty_Rec.Location = New System.Drawing.Point(240, 16)
        Me.lblQty_Rec.Name = "lblQty_Rec"
        Me.lblQty_Rec.Size = New System.Drawing.Size(48, 16)
        Me.lblQty_Rec.TabIndex = 4
        Me.lblQty_Rec.Text = "Qty_Rec"
        '
        'lblQty_Rec_Tot
        '
        Me.lblQty_Rec_Tot.Location = New System.Drawing.Point(296, 8)
        Me.lblQty_Rec_Tot.Name = "lblQty_Rec_Tot"
        Me.lblQty_Rec_Tot.Size = New System.Drawing.Size(48, 32)
        Me.lblQty_Rec_Tot.TabIndex = 5
        Me.lblQty_Rec_Tot.Text = "Qty_Rec Total"
        '
        'lblCost
        '
        Me.lblCost.Location = New System.Drawing.Point(352, 16)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(100, 16)
        Me.lblCost.TabIndex = 6
        Me.lblCost.Text = "Receiving Cost"
        '
        'lblRec_Rem
        '
        Me.lblRec_Rem.Location = New System.Drawing.Point(640, 16)
        Me.lblRec_Rem.Name = "lblRec_Rem"
        Me.lblRec_Rem.Size = New System.Drawing.Size(104, 16)
        Me.lblRec_Rem.TabIndex = 10
        Me.lblRec_Rem.Text = "Rec Remark"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(8, 40)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(24, 20)
        Me.txtQty.TabIndex = 11
        Me.txtQty.TabStop = False
        '
        'txtItem_n
        '
        Me.txtItem_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtItem_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtItem_n.Location = New System.Drawing.Point(40, 40)
        Me.txtItem_n.MaxLength = 50
        Me.txtItem_n.Name = "txtItem_n"
        Me.txtItem_n.Size = New System.Drawing.Size(88, 20)
        Me.txtItem_n.TabIndex = 1
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(136, 40)
        Me.txtItemDesc.MaxLength = 250
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.ReadOnly = True
        Me.txtItemDesc.Size = New System.Drawing.Size(100, 20)
        Me.txtItemDesc.TabIndex = 13
        Me.txtItemDesc.TabStop = False
        '
        'txtQty_Rec
        '
        Me.txtQty_Rec.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtQty_Rec.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtQty_Rec.Location = New System.Drawing.Point(240, 40)
        Me.txtQty_Rec.Name = "txtQty_Rec"
        Me.txtQty_Rec.Size = New System.Drawing.Size(48, 20)
        Me.txtQty_Rec.TabIndex = 2
        '
        'txtQty_Rec_Tot
        '
        Me.txtQty_Rec_Tot.Location = New System.Drawing.Point(296, 40)
        Me.txtQty_Rec_Tot.Name = "txtQty_Rec_Tot"
        Me.txtQty_Rec_Tot.ReadOnly = True
        Me.txtQty_Rec_Tot.Size = New System.Drawing.Size(48, 20)
        Me.txtQty_Rec_Tot.TabIndex = 15
        Me.txtQty_Rec_Tot.TabStop = False
        '
        'txtCost
        '
        Me.txtCost.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtCost.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtCost.Location = New System.Drawing.Point(352, 40)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(100, 20)
        Me.txtCost.TabIndex = 3
        '
        'txtRec_Rem
        '
        Me.txtRec_Rem.Location = New System.Drawing.Point(640, 40)
        Me.txtRec_Rem.MaxLength = 250
        Me.txtRec_Rem.Name = "txtRec_Rem"
        Me.txtRec_Rem.Size = New System.Drawing.Size(232, 20)
        Me.txtRec_Rem.TabIndex = 5
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(784, 96)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 7
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(688, 96)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 6
        Me.btnAbbrechen.Text = "Cancel"
        '
        'lblUSListCost
        '
        Me.lblUSListCost.Location = New System.Drawing.Point(520, 8)
        Me.lblUSListCost.Name = "lblUSListCost"
        Me.lblUSListCost.Size = New System.Drawing.Size(72, 24)
        Me.lblUSListCost.TabIndex = 7
        Me.lblUSListCost.Text = "Cost from Purchase"
        '
        'txtCostFC
        '
        Me.txtCostFC.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtCostFC.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtCostFC.Location = New System.Drawing.Point(520, 40)
        Me.txtCostFC.Name = "txtCostFC"
        Me.txtCostFC.ReadOnly = True
        Me.txtCostFC.Size = New System.Drawing.Size(72, 20)
        Me.txtCostFC.TabIndex = 4
        '
        'lblQtyOpen
        '
        Me.lblQtyOpen.Location = New System.Drawing.Point(600, 8)
        Me.lblQtyOpen.Name = "lblQtyOpen"
        Me.lblQtyOpen.Size = New System.Drawing.Size(36, 29)
        Me.lblQtyOpen.TabIndex = 9
        Me.lblQtyOpen.Text = "Qty Open"
        '
        'txtQtyOpen
        '
        Me.txtQtyOpen.Location = New System.Drawing.Point(600, 40)
        Me.txtQtyOpen.Name = "txtQtyOpen"
        Me.txtQtyOpen.ReadOnly = True
        Me.txtQtyOpen.Size = New System.Drawing.Size(32, 20)
        Me.txtQtyOpen.TabIndex = 19
        Me.txtQtyOpen.TabStop = False
        '
        'txtPart_ID
        '
        Me.txtPart_ID.Location = New System.Drawing.Point(8, 80)
        Me.txtPart_ID.Name = "txtPart_ID"
        Me.txtPart_ID.Size = New System.Drawing.Size(48, 20)
        Me.txtPart_ID.TabIndex = 23
        Me.txtPart_ID.TabStop = False
        Me.txtPart_ID.Visible = False
        '
        'txtCurrency
        '
        Me.txtCurrency.Location = New System.Drawing.Point(464, 40)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.ReadOnly = True
        Me.txtCurrency.Size = New System.Drawing.Size(48, 20)
        Me.txtCurrency.TabIndex = 25
        Me.txtCurrency.TabStop = False
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(464, 16)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(56, 16)
        Me.lblCurrency.TabIndex = 26
        Me.lblCurrency.Text = "Currency"
        '
        'cboWrhs
        '
        Me.cboWrhs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWrhs.Location = New System.Drawing.Point(352, 88)
        Me.cboWrhs.Name = "cboWrhs"
        Me.cboWrhs.Size = New System.Drawing.Size(160, 21)
        Me.cboWrhs.TabIndex = 28
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(352, 72)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(64, 16)
        Me.lblWarehouse.TabIndex = 27
        Me.lblWarehouse.Text = "Warehouse"
        '
        'frmReceiveDet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(888, 132)
        Me.Controls.Add(Me.cboWrhs)
        Me.Controls.Add(Me.lblWarehouse)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.txtCurrency)
        Me.Controls.Add(Me.txtPart_ID)
        Me.Controls.Add(Me.txtQtyOpen)
        Me.Controls.Add(Me.txtCostFC)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.txtItem_n)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtQty_Rec)
        Me.Controls.Add(Me.txtQty_Rec_Tot)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.txtRec_Rem)
        Me.Controls.Add(Me.lblQtyOpen)
        Me.Controls.Add(Me.lblUSListCost)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblItem_n)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.lblQty_Rec)
        Me.Controls.Add(Me.lblQty_Rec_Tot)
        Me.Controls.Add(Me.lblCost)
        Me.Controls.Add(Me.lblRec_Rem)
        Me.Name = "frmReceiveDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
