<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderDet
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

   Friend WithEvents lblPrice_Type As System.Windows.Forms.Label
   Friend WithEvents lblPrice As System.Windows.Forms.Label
   Friend WithEvents lblQty As System.Windows.Forms.Label
   Friend WithEvents lblComment As System.Windows.Forms.Label
   Friend WithEvents lblsales_memo As System.Windows.Forms.Label
   Friend WithEvents lblActivity As System.Windows.Forms.Label
   Friend WithEvents lblOrder_d As System.Windows.Forms.Label
   Friend WithEvents lblPos As System.Windows.Forms.Label
   Friend WithEvents txtPrice As System.Windows.Forms.TextBox
   Friend WithEvents txtComment As System.Windows.Forms.TextBox
   Friend WithEvents txtsales_memo As System.Windows.Forms.TextBox
   Friend WithEvents txtOrder_d As System.Windows.Forms.TextBox
   Friend WithEvents txtPos As System.Windows.Forms.TextBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents btnSpeichern As System.Windows.Forms.Button
   Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents btnItem As System.Windows.Forms.Button
   Friend WithEvents cboActivity As BriteVan.clsComboBox
   Friend WithEvents cboPrice_Type As BriteVan.clsComboBox
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents txtPurch_d As System.Windows.Forms.TextBox
   Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
   Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
   Friend WithEvents txtQtyOrder As System.Windows.Forms.TextBox
   Friend WithEvents lblQtyShiped As System.Windows.Forms.Label
   Friend WithEvents txtQtyShiped As System.Windows.Forms.TextBox
   Friend WithEvents lblQtyBackOrd As System.Windows.Forms.Label
   Friend WithEvents txtQtyBackOrd As System.Windows.Forms.TextBox
   Friend WithEvents lblQtyShipTot As System.Windows.Forms.Label
   Friend WithEvents txtQtyShipTot As System.Windows.Forms.TextBox
   Friend WithEvents lblQtyInvoiceTot As System.Windows.Forms.Label
   Friend WithEvents txtQtyInvoiceTot As System.Windows.Forms.TextBox
   Friend WithEvents lblQtyPurchased As System.Windows.Forms.Label
   Friend WithEvents txtQtyPurchased As System.Windows.Forms.TextBox
   Friend WithEvents lblQtyCreditTot As System.Windows.Forms.Label
   Friend WithEvents txtQtyCreditTot As System.Windows.Forms.TextBox
   Friend WithEvents lblBereitsBerechnet As System.Windows.Forms.Label
   Friend WithEvents txtBereitsBerechnet As System.Windows.Forms.TextBox
   Friend WithEvents lblESt_Ship_d As System.Windows.Forms.Label
   Friend WithEvents txtESt_Ship_d As System.Windows.Forms.TextBox
   Friend WithEvents lblReturn_d As System.Windows.Forms.Label
   Friend WithEvents txtReturn_d As System.Windows.Forms.TextBox
   Friend WithEvents lblShip_d As System.Windows.Forms.Label
   Friend WithEvents txtShip_d As System.Windows.Forms.TextBox
   Friend WithEvents lblCost As System.Windows.Forms.Label
   Friend WithEvents txtCost As System.Windows.Forms.TextBox
   Friend WithEvents Label5 As System.Windows.Forms.Label
   Friend WithEvents cboWrhs As System.Windows.Forms.ComboBox
   Friend WithEvents chkBook As System.Windows.Forms.CheckBox
   Friend WithEvents chkInvoice As System.Windows.Forms.CheckBox
   Friend WithEvents txtInclDisc As System.Windows.Forms.TextBox
   Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
   Friend WithEvents txtTotal As System.Windows.Forms.TextBox
   Friend WithEvents txtQtyWarehouse As System.Windows.Forms.TextBox
   Friend WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents chkNextPurch As System.Windows.Forms.CheckBox
   Friend WithEvents txtCostEur As System.Windows.Forms.TextBox
   Friend WithEvents Label7 As System.Windows.Forms.Label
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents Label8 As System.Windows.Forms.Label
   Friend WithEvents Label9 As System.Windows.Forms.Label
   Friend WithEvents txtQtyBackToStock As System.Windows.Forms.TextBox
   Friend WithEvents cboWhBa As System.Windows.Forms.ComboBox
   Friend WithEvents txtQtyBackTot As System.Windows.Forms.TextBox
   Friend WithEvents Label10 As System.Windows.Forms.Label

   'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.lblPrice_Type = New System.Windows.Forms.Label
      Me.lblPrice = New System.Windows.Forms.Label
      Me.lblQty = New System.Windows.Forms.Label
      Me.lblComment = New System.Windows.Forms.Label
      Me.lblsales_memo = New System.Windows.Forms.Label
      Me.lblActivity = New System.Windows.Forms.Label
      Me.lblOrder_d = New System.Windows.Forms.Label
      Me.lblPos = New System.Windows.Forms.Label
      Me.txtPart_n = New System.Windows.Forms.TextBox
      Me.txtPrice = New System.Windows.Forms.TextBox
      Me.txtQtyOrder = New System.Windows.Forms.TextBox
      Me.txtComment = New System.Windows.Forms.TextBox
      Me.txtsales_memo = New System.Windows.Forms.TextBox
      Me.txtOrder_d = New System.Windows.Forms.TextBox
      Me.txtPos = New System.Windows.Forms.TextBox
      Me.txtItemDesc = New System.Windows.Forms.TextBox
      Me.Label1 = New System.Windows.Forms.Label
      Me.txtInclDisc = New System.Windows.Forms.TextBox
      Me.Label2 = New System.Windows.Forms.Label
      Me.txtCurrency = New System.Windows.Forms.TextBox
      Me.btnSpeichern = New System.Windows.Forms.Button
      Me.btnAbbrechen = New System.Windows.Forms.Button
      Me.Label3 = New System.Windows.Forms.Label
      Me.txtTotal = New System.Windows.Forms.TextBox
      Me.btnItem = New System.Windows.Forms.Button
      Me.cboActivity = New BriteVan.clsComboBox
      Me.cboPrice_Type = New BriteVan.clsComboBox
      Me.Label4 = New System.Windows.Forms.Label
      Me.txtPurch_d = New System.Windows.Forms.TextBox
      Me.lblQtyShiped = New System.Windows.Forms.Label
      Me.txtQtyShiped = New System.Windows.Forms.TextBox
      Me.lblQtyBackOrd = New System.Windows.Forms.Label
      Me.txtQtyBackOrd = New System.Windows.Forms.TextBox
      Me.lblQtyShipTot = New System.Windows.Forms.Label
      Me.txtQtyShipTot = New System.Windows.Forms.TextBox
      Me.lblQtyInvoiceTot = New System.Windows.Forms.Label
      Me.txtQtyInvoiceTot = New System.Windows.Forms.TextBox
      Me.lblQtyPurchased = New System.Windows.Forms.Label
      Me.txtQtyPurchased = New System.Windows.Forms.TextBox
      Me.lblQtyCreditTot = New System.Windows.Forms.Label
      Me.txtQtyCreditTot = New System.Windows.Forms.TextBox
      Me.lblBereitsBerechnet = New System.Windows.Forms.Label
      Me.txtBereitsBerechnet = New System.Windows.Forms.TextBox
      Me.lblESt_Ship_d = New System.Windows.Forms.Label
      Me.txtESt_Ship_d = New System.Windows.Forms.TextBox
      Me.lblReturn_d = New System.Windows.Forms.Label
      Me.txtReturn_d = New System.Windows.Forms.TextBox
      Me.lblShip_d = New System.Windows.Forms.Label
      Me.txtShip_d = New System.Windows.Forms.TextBox
      Me.lblCost = New System.Windows.Forms.Label
      Me.txtCost = New System.Windows.Forms.TextBox
      Me.cboWrhs = New System.Windows.Forms.ComboBox
      Me.Label5 = New System.Windows.Forms.Label
      Me.chkBook = New System.Windows.Forms.CheckBox
      Me.chkInvoice = New System.Windows.Forms.CheckBox
      Me.txtQtyWarehouse = New System.Windows.Forms.TextBox
      Me.Label6 = New System.Windows.Forms.Label
      Me.chkNextPurch = New System.Windows.Forms.CheckBox
      Me.txtCostEur = New System.Windows.Forms.TextBox
      Me.Label7 = New System.Windows.Forms.Label
      Me.GroupBox1 = New System.Windows.Forms.GroupBox
      Me.txtQtyBackTot = New System.Windows.Forms.TextBox
      Me.Label10 = New System.Windows.Forms.Label
      Me.cboWhBa = New System.Windows.Forms.ComboBox
      Me.Label9 = New System.Windows.Forms.Label
      Me.txtQtyBackToStock = New System.Windows.Forms.TextBox
      Me.Label8 = New System.Windows.Forms.Label
      Me.GroupBox1.SuspendLayout()
      Me.SuspendLayout()
      '
      'lblPrice_Type
      '
      Me.lblPrice_Type.Location = New System.Drawing.Point(320, 40)
      Me.lblPrice_Type.Name = "lblPrice_Type"
      Me.lblPrice_Type.Size = New System.Drawing.Size(64, 16)
      Me.lblPrice_Type.TabIndex = 10
      Me.lblPrice_Type.Text = "Price_Type"
      '
      'lblPrice
      '
      Me.lblPrice.Location = New System.Drawing.Point(200, 40)
      Me.lblPrice.Name = "lblPrice"
      Me.lblPrice.Size = New System.Drawing.Size(80, 16)
      Me.lblPrice.TabIndex = 12
      Me.lblPrice.Text = "Price"
      '
      'lblQty
      '
      Me.lblQty.Location = New System.Drawing.Point(112, 40)
      Me.lblQty.Name = "lblQty"
      Me.lblQty.Size = New System.Drawing.Size(32, 16)
      Me.lblQty.TabIndex = 14
      Me.lblQty.Text = "Qty"
      '
      'lblComment
      '
      Me.lblComment.Location = New System.Drawing.Point(8, 200)
      Me.lblComment.Name = "lblComment"
      Me.lblComment.Size = New System.Drawing.Size(80, 16)
      Me.lblComment.TabIndex = 16
      Me.lblComment.Text = "Comment"
      '
      'lblsales_memo
      '
      Me.lblsales_memo.Location = New System.Drawing.Point(8, 272)
      Me.lblsales_memo.Name = "lblsales_memo"
      Me.lblsales_memo.Size = New System.Drawing.Size(80, 16)
      Me.lblsales_memo.TabIndex = 18
      Me.lblsales_memo.Text = "sales_memo"
      '
      'lblActivity
      '
      Me.lblActivity.Location = New System.Drawing.Point(152, 40)
      Me.lblActivity.Name = "lblActivity"
      Me.lblActivity.Size = New System.Drawing.Size(40, 16)
      Me.lblActivity.TabIndex = 20
      Me.lblActivity.Text = "Activity"
      '
      'lblOrder_d
      '
      Me.lblOrder_d.Location = New System.Drawing.Point(8, 152)
      Me.lblOrder_d.Name = "lblOrder_d"
      Me.lblOrder_d.Size = New System.Drawing.Size(80, 16)
      Me.lblOrder_d.TabIndex = 22
      Me.lblOrder_d.Text = "Order Date"
      '
      'lblPos
      '
      Me.lblPos.Location = New System.Drawing.Point(8, 8)
      Me.lblPos.Name = "lblPos"
      Me.lblPos.TabIndex = 26
      Me.lblPos.Text = "Pos"
      '
      'txtPart_n
      '
      Me.txtPart_n.Location = New System.Drawing.Point(8, 64)
      Me.txtPart_n.Name = "txtPart_n"
      Me.txtPart_n.TabIndex = 3
      Me.txtPart_n.Text = ""
      '
      'txtPrice
      '
      Me.txtPrice.Location = New System.Drawing.Point(200, 64)
      Me.txtPrice.Name = "txtPrice"
      Me.txtPrice.Size = New System.Drawing.Size(112, 20)
      Me.txtPrice.TabIndex = 6
      Me.txtPrice.Text = ""
      '
      'txtQtyOrder
      '
      Me.txtQtyOrder.Location = New System.Drawing.Point(112, 64)
      Me.txtQtyOrder.Name = "txtQtyOrder"
      Me.txtQtyOrder.Size = New System.Drawing.Size(32, 20)
      Me.txtQtyOrder.TabIndex = 4
      Me.txtQtyOrder.Text = "1"
      '
      'txtComment
      '
      Me.txtComment.Location = New System.Drawing.Point(112, 200)
      Me.txtComment.MaxLength = 200
      Me.txtComment.Multiline = True
      Me.txtComment.Name = "txtComment"
      Me.txtComment.Size = New System.Drawing.Size(328, 64)
      Me.txtComment.TabIndex = 16
      Me.txtComment.Text = ""
      '
      'txtsales_memo
      '
      Me.txtsales_memo.Location = New System.Drawing.Point(112, 272)
      Me.txtsales_memo.Multiline = True
      Me.txtsales_memo.Name = "txtsales_memo"
      Me.txtsales_memo.Size = New System.Drawing.Size(328, 64)
      Me.txtsales_memo.TabIndex = 17
      Me.txtsales_memo.Text = ""
      '
      'txtOrder_d
      '
      Me.txtOrder_d.Location = New System.Drawing.Point(112, 152)
      Me.txtOrder_d.Name = "txtOrder_d"
      Me.txtOrder_d.TabIndex = 14
      Me.txtOrder_d.Text = ""
      '
      'txtPos
      '
      Me.txtPos.Location = New System.Drawing.Point(108, 8)
      Me.txtPos.Name = "txtPos"
      Me.txtPos.TabIndex = 1
      Me.txtPos.Text = ""
      '
      'txtItemDesc
      '
      Me.txtItemDesc.Location = New System.Drawing.Point(8, 88)
      Me.txtItemDesc.Name = "txtItemDesc"
      Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
      Me.txtItemDesc.TabIndex = 10
      Me.txtItemDesc.Text = ""
      '
      'Label1
      '
      Me.Label1.Location = New System.Drawing.Point(488, 40)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(112, 16)
      Me.Label1.TabIndex = 30
      Me.Label1.Text = "=Part*Disc"
      '
      'txtInclDisc
      '
      Me.txtInclDisc.Enabled = False
      Me.txtInclDisc.Location = New System.Drawing.Point(488, 64)
      Me.txtInclDisc.Name = "txtInclDisc"
      Me.txtInclDisc.ReadOnly = True
      Me.txtInclDisc.TabIndex = 8
      Me.txtInclDisc.TabStop = False
      Me.txtInclDisc.Text = ""
      '
      'Label2
      '
      Me.Label2.Location = New System.Drawing.Point(504, 128)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(80, 16)
      Me.Label2.TabIndex = 32
      Me.Label2.Text = "In Foreign Curr"
      '
      'txtCurrency
      '
      Me.txtCurrency.Enabled = False
      Me.txtCurrency.Location = New System.Drawing.Point(600, 128)
      Me.txtCurrency.Name = "txtCurrency"
      Me.txtCurrency.ReadOnly = True
      Me.txtCurrency.TabIndex = 13
      Me.txtCurrency.TabStop = False
      Me.txtCurrency.Text = ""
      '
      'btnSpeichern
      '
      Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.btnSpeichern.Location = New System.Drawing.Point(608, 496)
      Me.btnSpeichern.Name = "btnSpeichern"
      Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
      Me.btnSpeichern.TabIndex = 27
      Me.btnSpeichern.Text = "Save"
      '
      'btnAbbrechen
      '
      Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.btnAbbrechen.Location = New System.Drawing.Point(528, 496)
      Me.btnAbbrechen.Name = "btnAbbrechen"
      Me.btnAbbrechen.TabIndex = 26
      Me.btnAbbrechen.Text = "Cancel"
      '
      'Label3
      '
      Me.Label3.Location = New System.Drawing.Point(600, 40)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(112, 16)
      Me.Label3.TabIndex = 103
      Me.Label3.Text = "=Total"
      '
      'txtTotal
      '
      Me.txtTotal.Enabled = False
      Me.txtTotal.Location = New System.Drawing.Point(600, 64)
      Me.txtTotal.Name = "txtTotal"
      Me.txtTotal.ReadOnly = True
      Me.txtTotal.TabIndex = 9
      Me.txtTotal.TabStop = False
      Me.txtTotal.Text = ""
      '
      'btnItem
      '
      Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.btnItem.Location = New System.Drawing.Point(8, 40)
      Me.btnItem.Name = "btnItem"
      Me.btnItem.Size = New System.Drawing.Size(100, 23)
      Me.btnItem.TabIndex = 2
      Me.btnItem.Text = "Item"
      '
      'cboActivity
      '
      Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
      Me.cboActivity.DropDownWidth = 150
      Me.cboActivity.Location = New System.Drawing.Point(152, 64)
      Me.cboActivity.MaxDropDownItems = 20
      Me.cboActivity.Name = "cboActivity"
      Me.cboActivity.Size = New System.Drawing.Size(40, 21)
      Me.cboActivity.TabIndex = 5
      '
      'cboPrice_Type
      '
      Me.cboPrice_Type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
      Me.cboPrice_Type.DropDownWidth = 150
      Me.cboPrice_Type.Location = New System.Drawing.Point(320, 64)
      Me.cboPrice_Type.MaxDropDownItems = 20
      Me.cboPrice_Type.Name = "cboPrice_Type"
      Me.cboPrice_Type.Size = New System.Drawing.Size(56, 21)
      Me.cboPrice_Type.TabIndex = 7
      '
      'Label4
      '
      Me.Label4.Location = New System.Drawing.Point(8, 176)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(80, 16)
      Me.Label4.TabIndex = 116
      Me.Label4.Text = "Purch Date"
      '
      'txtPurch_d
      '
      Me.txtPurch_d.Location = New System.Drawing.Point(112, 176)
      Me.txtPurch_d.Name = "txtPurch_d"
      Me.txtPurch_d.TabIndex = 15
      Me.txtPurch_d.Text = ""
      '
      'lblQtyShiped
      '
      Me.lblQtyShiped.Location = New System.Drawing.Point(8, 352)
      Me.lblQtyShiped.Name = "lblQtyShiped"
      Me.lblQtyShiped.Size = New System.Drawing.Size(100, 16)
      Me.lblQtyShiped.TabIndex = 118
      Me.lblQtyShiped.Text = "Qty to Ship"
      '
      'txtQtyShiped
      '
      Me.txtQtyShiped.Location = New System.Drawing.Point(112, 352)
      Me.txtQtyShiped.Name = "txtQtyShiped"
      Me.txtQtyShiped.TabIndex = 18
      Me.txtQtyShiped.Text = "0"
      '
      'lblQtyBackOrd
      '
      Me.lblQtyBackOrd.Location = New System.Drawing.Point(8, 376)
      Me.lblQtyBackOrd.Name = "lblQtyBackOrd"
      Me.lblQtyBackOrd.Size = New System.Drawing.Size(100, 16)
      Me.lblQtyBackOrd.TabIndex = 120
      Me.lblQtyBackOrd.Text = "QtyBackOrd"
      '
      'txtQtyBackOrd
      '
      Me.txtQtyBackOrd.Location = New System.Drawing.Point(112, 376)
      Me.txtQtyBackOrd.Name = "txtQtyBackOrd"
      Me.txtQtyBackOrd.ReadOnly = True
      Me.txtQtyBackOrd.TabIndex = 121
      Me.txtQtyBackOrd.TabStop = False
      Me.txtQtyBackOrd.Text = "0"
      '
      'lblQtyShipTot
      '
      Me.lblQtyShipTot.Location = New System.Drawing.Point(8, 400)
      Me.lblQtyShipTot.Name = "lblQtyShipTot"
      Me.lblQtyShipTot.Size = New System.Drawing.Size(100, 16)
      Me.lblQtyShipTot.TabIndex = 122
      Me.lblQtyShipTot.Text = "QtyShipTot"
      '
      'txtQtyShipTot
      '
      Me.txtQtyShipTot.Location = New System.Drawing.Point(112, 400)
      Me.txtQtyShipTot.Name = "txtQtyShipTot"
      Me.txtQtyShipTot.ReadOnly = True
      Me.txtQtyShipTot.TabIndex = 123
      Me.txtQtyShipTot.TabStop = False
      Me.txtQtyShipTot.Text = "0"
      '
      'lblQtyInvoiceTot
      '
      Me.lblQtyInvoiceTot.Location = New System.Drawing.Point(8, 424)
      Me.lblQtyInvoiceTot.Name = "lblQtyInvoiceTot"
      Me.lblQtyInvoiceTot.TabIndex = 124
      Me.lblQtyInvoiceTot.Text = "QtyInvoiceTot"
      '
      'txtQtyInvoiceTot
      '
      Me.txtQtyInvoiceTot.Location = New System.Drawing.Point(112, 424)
      Me.txtQtyInvoiceTot.Name = "txtQtyInvoiceTot"
      Me.txtQtyInvoiceTot.ReadOnly = True
      Me.txtQtyInvoiceTot.TabIndex = 125
      Me.txtQtyInvoiceTot.TabStop = False
      Me.txtQtyInvoiceTot.Text = "0"
      '
      'lblQtyPurchased
      '
      Me.lblQtyPurchased.Location = New System.Drawing.Point(8, 448)
      Me.lblQtyPurchased.Name = "lblQtyPurchased"
      Me.lblQtyPurchased.TabIndex = 126
      Me.lblQtyPurchased.Text = "QtyPurchased"
      '
      'txtQtyPurchased
      '
      Me.txtQtyPurchased.Location = New System.Drawing.Point(112, 448)
      Me.txtQtyPurchased.Name = "txtQtyPurchased"
      Me.txtQtyPurchased.ReadOnly = True
      Me.txtQtyPurchased.TabIndex = 127
      Me.txtQtyPurchased.TabStop = False
      Me.txtQtyPurchased.Text = "0"
      '
      'lblQtyCreditTot
      '
      Me.lblQtyCreditTot.Location = New System.Drawing.Point(8, 472)
      Me.lblQtyCreditTot.Name = "lblQtyCreditTot"
      Me.lblQtyCreditTot.TabIndex = 128
      Me.lblQtyCreditTot.Text = "QtyCreditTot"
      '
      'txtQtyCreditTot
      '
      Me.txtQtyCreditTot.Location = New System.Drawing.Point(112, 472)
      Me.txtQtyCreditTot.Name = "txtQtyCreditTot"
      Me.txtQtyCreditTot.ReadOnly = True
      Me.txtQtyCreditTot.TabIndex = 129
      Me.txtQtyCreditTot.TabStop = False
      Me.txtQtyCreditTot.Text = "0"
      '
      'lblBereitsBerechnet
      '
      Me.lblBereitsBerechnet.Location = New System.Drawing.Point(8, 496)
      Me.lblBereitsBerechnet.Name = "lblBereitsBerechnet"
      Me.lblBereitsBerechnet.TabIndex = 130
      Me.lblBereitsBerechnet.Text = "BereitsBerechnet"
      '
      'txtBereitsBerechnet
      '
      Me.txtBereitsBerechnet.Location = New System.Drawing.Point(112, 496)
      Me.txtBereitsBerechnet.Name = "txtBereitsBerechnet"
      Me.txtBereitsBerechnet.ReadOnly = True
      Me.txtBereitsBerechnet.TabIndex = 131
      Me.txtBereitsBerechnet.TabStop = False
      Me.txtBereitsBerechnet.Text = "0"
      '
      'lblESt_Ship_d
      '
      Me.lblESt_Ship_d.Location = New System.Drawing.Point(232, 376)
      Me.lblESt_Ship_d.Name = "lblESt_Ship_d"
      Me.lblESt_Ship_d.TabIndex = 134
      Me.lblESt_Ship_d.Text = "ESt_Ship_d"
      '
      'txtESt_Ship_d
      '
      Me.txtESt_Ship_d.Location = New System.Drawing.Point(336, 376)
      Me.txtESt_Ship_d.Name = "txtESt_Ship_d"
      Me.txtESt_Ship_d.TabIndex = 20
      Me.txtESt_Ship_d.Text = ""
      '
      'lblReturn_d
      '
      Me.lblReturn_d.Location = New System.Drawing.Point(232, 400)
      Me.lblReturn_d.Name = "lblReturn_d"
      Me.lblReturn_d.TabIndex = 136
      Me.lblReturn_d.Text = "Return_d"
      '
      'txtReturn_d
      '
      Me.txtReturn_d.Location = New System.Drawing.Point(336, 400)
      Me.txtReturn_d.Name = "txtReturn_d"
      Me.txtReturn_d.TabIndex = 21
      Me.txtReturn_d.Text = ""
      '
      'lblShip_d
      '
      Me.lblShip_d.Location = New System.Drawing.Point(232, 424)
      Me.lblShip_d.Name = "lblShip_d"
      Me.lblShip_d.TabIndex = 138
      Me.lblShip_d.Text = "Ship_d"
      '
      'txtShip_d
      '
      Me.txtShip_d.Location = New System.Drawing.Point(336, 424)
      Me.txtShip_d.Name = "txtShip_d"
      Me.txtShip_d.TabIndex = 22
      Me.txtShip_d.Text = ""
      '
      'lblCost
      '
      Me.lblCost.Location = New System.Drawing.Point(232, 448)
      Me.lblCost.Name = "lblCost"
      Me.lblCost.TabIndex = 140
      Me.lblCost.Text = "Cost"
      '
      'txtCost
      '
      Me.txtCost.Location = New System.Drawing.Point(336, 448)
      Me.txtCost.Name = "txtCost"
      Me.txtCost.TabIndex = 23
      Me.txtCost.Text = ""
      '
      'cboWrhs
      '
      Me.cboWrhs.Location = New System.Drawing.Point(96, 112)
      Me.cboWrhs.Name = "cboWrhs"
      Me.cboWrhs.Size = New System.Drawing.Size(168, 21)
      Me.cboWrhs.TabIndex = 11
      '
      'Label5
      '
      Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.Label5.Location = New System.Drawing.Point(8, 112)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(80, 23)
      Me.Label5.TabIndex = 142
      Me.Label5.Text = "Warehouse"
      '
      'chkBook
      '
      Me.chkBook.Checked = True
      Me.chkBook.CheckState = System.Windows.Forms.CheckState.Checked
      Me.chkBook.Location = New System.Drawing.Point(504, 168)
      Me.chkBook.Name = "chkBook"
      Me.chkBook.TabIndex = 24
      Me.chkBook.Text = "Book"
      '
      'chkInvoice
      '
      Me.chkInvoice.Checked = True
      Me.chkInvoice.CheckState = System.Windows.Forms.CheckState.Checked
      Me.chkInvoice.Location = New System.Drawing.Point(504, 192)
      Me.chkInvoice.Name = "chkInvoice"
      Me.chkInvoice.TabIndex = 25
      Me.chkInvoice.Text = "Invoice"
      '
      'txtQtyWarehouse
      '
      Me.txtQtyWarehouse.Enabled = False
      Me.txtQtyWarehouse.Location = New System.Drawing.Point(320, 112)
      Me.txtQtyWarehouse.Name = "txtQtyWarehouse"
      Me.txtQtyWarehouse.ReadOnly = True
      Me.txtQtyWarehouse.Size = New System.Drawing.Size(56, 20)
      Me.txtQtyWarehouse.TabIndex = 12
      Me.txtQtyWarehouse.Text = ""
      '
      'Label6
      '
      Me.Label6.Location = New System.Drawing.Point(264, 112)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.Size(56, 16)
      Me.Label6.TabIndex = 148
      Me.Label6.Text = "Qty in Ws."
      '
      'chkNextPurch
      '
      Me.chkNextPurch.Checked = True
      Me.chkNextPurch.CheckState = System.Windows.Forms.CheckState.Checked
      Me.chkNextPurch.Location = New System.Drawing.Point(336, 344)
      Me.chkNextPurch.Name = "chkNextPurch"
      Me.chkNextPurch.TabIndex = 149
      Me.chkNextPurch.Text = "NextPurch"
      Me.chkNextPurch.Visible = False
      '
      'txtCostEur
      '
      Me.txtCostEur.Enabled = False
      Me.txtCostEur.Location = New System.Drawing.Point(744, 64)
      Me.txtCostEur.Name = "txtCostEur"
      Me.txtCostEur.ReadOnly = True
      Me.txtCostEur.TabIndex = 150
      Me.txtCostEur.TabStop = False
      Me.txtCostEur.Text = ""
      '
      'Label7
      '
      Me.Label7.Location = New System.Drawing.Point(744, 40)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.Size(112, 16)
      Me.Label7.TabIndex = 151
      Me.Label7.Text = "Cost €"
      '
      'GroupBox1
      '
      Me.GroupBox1.Controls.Add(Me.txtQtyBackTot)
      Me.GroupBox1.Controls.Add(Me.Label10)
      Me.GroupBox1.Controls.Add(Me.cboWhBa)
      Me.GroupBox1.Controls.Add(Me.Label9)
      Me.GroupBox1.Controls.Add(Me.txtQtyBackToStock)
      Me.GroupBox1.Controls.Add(Me.Label8)
      Me.GroupBox1.Location = New System.Drawing.Point(504, 344)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(272, 136)
      Me.GroupBox1.TabIndex = 152
      Me.GroupBox1.TabStop = False
      Me.GroupBox1.Text = "Credit: back to stock"
      '
      'txtQtyBackTot
      '
      Me.txtQtyBackTot.Location = New System.Drawing.Point(112, 72)
      Me.txtQtyBackTot.Name = "txtQtyBackTot"
      Me.txtQtyBackTot.ReadOnly = True
      Me.txtQtyBackTot.Size = New System.Drawing.Size(152, 20)
      Me.txtQtyBackTot.TabIndex = 146
      Me.txtQtyBackTot.TabStop = False
      Me.txtQtyBackTot.Text = "0"
      '
      'Label10
      '
      Me.Label10.Location = New System.Drawing.Point(8, 72)
      Me.Label10.Name = "Label10"
      Me.Label10.TabIndex = 145
      Me.Label10.Text = "QtyBackTot"
      '
      'cboWhBa
      '
      Me.cboWhBa.Location = New System.Drawing.Point(112, 48)
      Me.cboWhBa.Name = "cboWhBa"
      Me.cboWhBa.Size = New System.Drawing.Size(152, 21)
      Me.cboWhBa.TabIndex = 143
      '
      'Label9
      '
      Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.Label9.Location = New System.Drawing.Point(8, 48)
      Me.Label9.Name = "Label9"
      Me.Label9.Size = New System.Drawing.Size(80, 23)
      Me.Label9.TabIndex = 144
      Me.Label9.Text = "to Warehouse"
      '
      'txtQtyBackToStock
      '
      Me.txtQtyBackToStock.Location = New System.Drawing.Point(112, 24)
      Me.txtQtyBackToStock.Name = "txtQtyBackToStock"
      Me.txtQtyBackToStock.Size = New System.Drawing.Size(152, 20)
      Me.txtQtyBackToStock.TabIndex = 119
      Me.txtQtyBackToStock.Text = "0"
      '
      'Label8
      '
      Me.Label8.Location = New System.Drawing.Point(8, 24)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.Size(100, 16)
      Me.Label8.TabIndex = 120
      Me.Label8.Text = "Qty back to Stock"
      '
      'frmOrderDet
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.AutoScroll = True
      Me.ClientSize = New System.Drawing.Size(872, 573)
      Me.Controls.Add(Me.GroupBox1)
      Me.Controls.Add(Me.txtCostEur)
      Me.Controls.Add(Me.Label7)
      Me.Controls.Add(Me.chkNextPurch)
      Me.Controls.Add(Me.Label6)
      Me.Controls.Add(Me.txtQtyWarehouse)
      Me.Controls.Add(Me.chkBook)
      Me.Controls.Add(Me.chkInvoice)
      Me.Controls.Add(Me.cboWrhs)
      Me.Controls.Add(Me.Label5)
      Me.Controls.Add(Me.lblCost)
      Me.Controls.Add(Me.txtCost)
      Me.Controls.Add(Me.txtShip_d)
      Me.Controls.Add(Me.txtReturn_d)
      Me.Controls.Add(Me.txtESt_Ship_d)
      Me.Controls.Add(Me.txtQtyInvoiceTot)
      Me.Controls.Add(Me.txtQtyPurchased)
      Me.Controls.Add(Me.txtQtyCreditTot)
      Me.Controls.Add(Me.txtBereitsBerechnet)
      Me.Controls.Add(Me.txtQtyShiped)
      Me.Controls.Add(Me.txtQtyBackOrd)
      Me.Controls.Add(Me.txtQtyShipTot)
      Me.Controls.Add(Me.txtPurch_d)
      Me.Controls.Add(Me.txtTotal)
      Me.Controls.Add(Me.txtCurrency)
      Me.Controls.Add(Me.txtInclDisc)
      Me.Controls.Add(Me.txtItemDesc)
      Me.Controls.Add(Me.txtPart_n)
      Me.Controls.Add(Me.txtPrice)
      Me.Controls.Add(Me.txtQtyOrder)
      Me.Controls.Add(Me.txtComment)
      Me.Controls.Add(Me.txtsales_memo)
      Me.Controls.Add(Me.txtOrder_d)
      Me.Controls.Add(Me.txtPos)
      Me.Controls.Add(Me.lblShip_d)
      Me.Controls.Add(Me.lblReturn_d)
      Me.Controls.Add(Me.lblESt_Ship_d)
      Me.Controls.Add(Me.lblQtyInvoiceTot)
      Me.Controls.Add(Me.lblQtyPurchased)
      Me.Controls.Add(Me.lblQtyCreditTot)
      Me.Controls.Add(Me.lblBereitsBerechnet)
      Me.Controls.Add(Me.lblQtyShiped)
      Me.Controls.Add(Me.lblQtyBackOrd)
      Me.Controls.Add(Me.lblQtyShipTot)
      Me.Controls.Add(Me.Label4)
      Me.Controls.Add(Me.cboPrice_Type)
      Me.Controls.Add(Me.cboActivity)
      Me.Controls.Add(Me.btnItem)
      Me.Controls.Add(Me.Label3)
      Me.Controls.Add(Me.btnSpeichern)
      Me.Controls.Add(Me.btnAbbrechen)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.Label1)
      Me.Controls.Add(Me.lblPrice_Type)
      Me.Controls.Add(Me.lblPrice)
      Me.Controls.Add(Me.lblQty)
      Me.Controls.Add(Me.lblComment)
      Me.Controls.Add(Me.lblsales_memo)
      Me.Controls.Add(Me.lblActivity)
      Me.Controls.Add(Me.lblOrder_d)
      Me.Controls.Add(Me.lblPos)
      Me.Name = "frmOrderDet"
      Me.Text = "Order Det"
      Me.GroupBox1.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub
End Class
