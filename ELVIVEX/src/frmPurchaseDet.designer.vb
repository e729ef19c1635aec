<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchaseDet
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
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents lblQty_Rec As System.Windows.Forms.Label
    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents lblSales_Memo As System.Windows.Forms.Label
    Friend WithEvents lblRec_Rem As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_type As System.Windows.Forms.TextBox
    Friend WithEvents txtQty_Rec As System.Windows.Forms.TextBox
    Friend WithEvents txtQty_Rec_Tot As System.Windows.Forms.TextBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents txtSales_Memo As System.Windows.Forms.TextBox
    Friend WithEvents txtRec_Rem As System.Windows.Forms.TextBox
    Friend WithEvents lblWarehouse As System.Windows.Forms.Label
    Friend WithEvents lblRef_n As System.Windows.Forms.Label
    Friend WithEvents lblQty_Rec_Tot As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtItem_n As System.Windows.Forms.TextBox
    Friend WithEvents cboWrhs As System.Windows.Forms.ComboBox
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCost_Purch As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblWarehouse = New System.Windows.Forms.Label()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.lblItemDesc = New System.Windows.Forms.Label()
        Me.lblRef_n = New System.Windows.Forms.Label()
        Me.lblQty_Rec = New System.Windows.Forms.Label()
        Me.lblCost = New System.Windows.Forms.Label()
        Me.lblSales_Memo = New System.Windows.Forms.Label()
        Me.lblRec_Rem = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtItemDesc = New System.Windows.Forms.TextBox()
        Me.txtOrder_n = New System.Windows.Forms.TextBox()
        Me.txtOrder_type = New System.Windows.Forms.TextBox()
        Me.txtQty_Rec = New System.Windows.Forms.TextBox()
        Me.txtQty_Rec_Tot = New System.Windows.Forms.TextBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.txtSales_Memo = New System.Windows.Forms.TextBox()
        Me.txtRec_Rem = New System.Windows.Forms.TextBox()
        Me.cboWrhs = New System.Windows.Forms.ComboBox()
        Me.lblQty_Rec_Tot = New System.Windows.Forms.Label()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.txtItem_n = New System.Windows.Forms.TextBox()
        Me.lblPos = New System.Windows.Forms.Label()
        Me.txtPos = New System.Windows.Forms.TextBox()
        Me.btnItem = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.txtCost_Purch = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(272, 48)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(64, 16)
        Me.lblWarehouse.TabIndex = 4
        Me.lblWarehouse.Text = "Warehouse"
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(224, 48)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(24, 16)
        Me.lblQty.TabIndex = 3
        Me.lblQty.Text = "Qty"
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(120, 48)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(52, 16)
        Me.lblItemDesc.TabIndex = 2
        Me.lblItemDesc.Text = "ItemDesc"
        '
        'lblRef_n
        '
        Me.lblRef_n.Location = New System.Drawing.Point(440, 48)
        Me.lblRef_n.Name = "lblRef_n"
        Me.lblRef_n.Size = New System.Drawing.Size(48, 16)
        Me.lblRef_n.TabIndex = 5
        Me.lblRef_n.Text = "Ref No."
        '
        'lblQty_Rec
        '
        Me.lblQty_Rec.Location = New System.Drawing.Point(568, 48)
        Me.lblQty_Rec.Name = "lblQty_Rec"
        Me.lblQty_Rec.Size = New System.Drawing.Size(48, 16)
        Me.lblQty_Rec.TabIndex = 6
        Me.lblQty_Rec.Text = "Qty Rec"
        '
        'lblCost
        '
        Me.lblCost.Location = New System.Drawing.Point(700, 101)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(48, 24)
        Me.lblCost.TabIndex = 8
        Me.lblCost.Text = "Cost incl Discount"
        '
        'lblSales_Memo
        '
        Me.lblSales_Memo.Location = New System.Drawing.Point(16, 112)
        Me.lblSales_Memo.Name = "lblSales_Memo"
        Me.lblSales_Memo.Size = New System.Drawing.Size(72, 16)
        Me.lblSales_Memo.TabIndex = 19
        Me.lblSales_Memo.Text = "Sales Memo"
        '
        'lblRec_Rem
        '
        Me.lblRec_Rem.Location = New System.Drawing.Point(376, 112)
        Me.lblRec_Rem.Name = "lblRec_Rem"
        Me.lblRec_Rem.Size = New System.Drawing.Size(56, 16)
        Me.lblRec_Rem.TabIndex = 20
        Me.lblRec_Rem.Text = "Rec Rem"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(224, 72)
        Me.txtQty.MaxLength = 10
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(40, 20)
        Me.txtQty.TabIndex = 5
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(120, 72)
        Me.txtItemDesc.MaxLength = 250
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(100, 20)
        Me.txtItemDesc.TabIndex = 4
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Location = New System.Drawing.Point(464, 72)
        Me.txtOrder_n.MaxLength = 15
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(100, 20)
        Me.txtOrder_n.TabIndex = 8
        '
        'txtOrder_type
        '
        Me.txtOrder_type.Location = New System.Drawing.Point(440, 72)
        Me.txtOrder_type.MaxLength = 2
        Me.txtOrder_type.Name = "txtOrder_type"
        Me.txtOrder_type.Size = New System.Drawing.Size(24, 20)
        Me.txtOrder_type.TabIndex = 7
        '
        'txtQty_Rec
        '
        Me.txtQty_Rec.Enabled = False
        Me.txtQty_Rec.Location = New System.Drawing.Point(568, 72)
        Me.txtQty_Rec.MaxLength = 10
        Me.txtQty_Rec.Name = "txtQty_Rec"
        Me.txtQty_Rec.ReadOnly = True
        Me.txtQty_Rec.Size = New System.Drawing.Size(48, 20)
        Me.txtQty_Rec.TabIndex = 9
        Me.txtQty_Rec.TabStop = False
        Me.txtQty_Rec.Text = "0"
        '
        'txtQty_Rec_Tot
        '
        Me.txtQty_Rec_Tot.Enabled = False
        Me.txtQty_Rec_Tot.Location = New System.Drawing.Point(624, 72)
        Me.txtQty_Rec_Tot.MaxLength = 10
        Me.txtQty_Rec_Tot.Name = "txtQty_Rec_Tot"
        Me.txtQty_Rec_Tot.ReadOnly = True
        Me.txtQty_Rec_Tot.Size = New System.Drawing.Size(48, 20)
        Me.txtQty_Rec_Tot.TabIndex = 10
        Me.txtQty_Rec_Tot.TabStop = False
        Me.txtQty_Rec_Tot.Text = "0"
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(754, 98)
        Me.txtCost.MaxLength = 10
        Me.txtCost.Name = "txtCost"
        Me.txtCost.ReadOnly = True
        Me.txtCost.Size = New System.Drawing.Size(68, 20)
        Me.txtCost.TabIndex = 11
        '
        'txtSales_Memo
        '
        Me.txtSales_Memo.Location = New System.Drawing.Point(16, 136)
        Me.txtSales_Memo.MaxLength = 250
        Me.txtSales_Memo.Multiline = True
        Me.txtSales_Memo.Name = "txtSales_Memo"
        Me.txtSales_Memo.Size = New System.Drawing.Size(352, 64)
        Me.txtSales_Memo.TabIndex = 13
        '
        'txtRec_Rem
        '
        Me.txtRec_Rem.Location = New System.Drawing.Point(376, 136)
        Me.txtRec_Rem.MaxLength = 250
        Me.txtRec_Rem.Multiline = True
        Me.txtRec_Rem.Name = "txtRec_Rem"
        Me.txtRec_Rem.Size = New System.Drawing.Size(408, 64)
        Me.txtRec_Rem.TabIndex = 14
        '
        'cboWrhs
        '
        Me.cboWrhs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWrhs.Location = New System.Drawing.Point(272, 72)
        Me.cboWrhs.Name = "cboWrhs"
        Me.cboWrhs.Size = New System.Drawing.Size(160, 21)
        Me.cboWrhs.TabIndex = 6
        '
        'lblQty_Rec_Tot
        '
        Me.lblQty_Rec_Tot.Location = New System.Drawing.Point(624, 40)
        Me.lblQty_Rec_Tot.Name = "lblQty_Rec_Tot"
        Me.lblQty_Rec_Tot.Size = New System.Drawing.Size(48, 32)
        Me.lblQty_Rec_Tot.TabIndex = 7
        Me.lblQty_Rec_Tot.Text = "Qty Rec Total"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(696, 216)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 24)
        Me.btnSpeichern.TabIndex = 16
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(600, 216)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 24)
        Me.btnAbbrechen.TabIndex = 15
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtItem_n
        '
        Me.txtItem_n.Location = New System.Drawing.Point(16, 72)
        Me.txtItem_n.MaxLength = 25
        Me.txtItem_n.Name = "txtItem_n"
        Me.txtItem_n.Size = New System.Drawing.Size(96, 20)
        Me.txtItem_n.TabIndex = 3
        '
        'lblPos
        '
        Me.lblPos.AutoSize = True
        Me.lblPos.Location = New System.Drawing.Point(16, 16)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(25, 13)
        Me.lblPos.TabIndex = 25
        Me.lblPos.Text = "Pos"
        '
        'txtPos
        '
        Me.txtPos.Location = New System.Drawing.Point(48, 16)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.Size = New System.Drawing.Size(64, 20)
        Me.txtPos.TabIndex = 1
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(16, 48)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(96, 24)
        Me.btnItem.TabIndex = 2
        Me.btnItem.Text = "Item"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(761, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 16)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "Discount"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(754, 72)
        Me.txtDiscount.MaxLength = 5
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(68, 20)
        Me.txtDiscount.TabIndex = 12
        '
        'txtCost_Purch
        '
        Me.txtCost_Purch.Location = New System.Drawing.Point(680, 72)
        Me.txtCost_Purch.MaxLength = 10
        Me.txtCost_Purch.Name = "txtCost_Purch"
        Me.txtCost_Purch.Size = New System.Drawing.Size(68, 20)
        Me.txtCost_Purch.TabIndex = 109
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(693, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Cost"
        '
        'frmPurchaseDet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(864, 254)
        Me.Controls.Add(Me.txtCost_Purch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDiscount)
        Me.Controls.Add(Me.txtPos)
        Me.Controls.Add(Me.txtItem_n)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.txtOrder_type)
        Me.Controls.Add(Me.txtQty_Rec)
        Me.Controls.Add(Me.txtQty_Rec_Tot)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.txtSales_Memo)
        Me.Controls.Add(Me.txtRec_Rem)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.lblPos)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblQty_Rec_Tot)
        Me.Controls.Add(Me.cboWrhs)
        Me.Controls.Add(Me.lblWarehouse)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblRef_n)
        Me.Controls.Add(Me.lblQty_Rec)
        Me.Controls.Add(Me.lblCost)
        Me.Controls.Add(Me.lblSales_Memo)
        Me.Controls.Add(Me.lblRec_Rem)
        Me.Name = "frmPurchaseDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purchase Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
