<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuoteDet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblPrice_Type As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblsales_memo As System.Windows.Forms.Label
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents lblMarkup As System.Windows.Forms.Label
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtsales_memo As System.Windows.Forms.TextBox
    Friend WithEvents txtMarkup As System.Windows.Forms.TextBox
    Friend WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents cboPrice_Type As BriteVan.clsComboBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtInclDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtCostEur As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtQtyWarehouse As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDescLong As System.Windows.Forms.RichTextBox
    Friend WithEvents chkOptional As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPrice_Type = New System.Windows.Forms.Label
        Me.lblPrice = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblsales_memo = New System.Windows.Forms.Label
        Me.lblActivity = New System.Windows.Forms.Label
        Me.lblMarkup = New System.Windows.Forms.Label
        Me.lblPos = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtsales_memo = New System.Windows.Forms.TextBox
        Me.txtMarkup = New System.Windows.Forms.TextBox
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
        Me.txtCostEur = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtQtyWarehouse = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDescLong = New System.Windows.Forms.RichTextBox
        Me.chkOptional = New System.Windows.Forms.CheckBox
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
        Me.lblComment.Location = New System.Drawing.Point(8, 128)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(80, 16)
        Me.lblComment.TabIndex = 16
        Me.lblComment.Text = "Comment"
        '
        'lblsales_memo
        '
        Me.lblsales_memo.Location = New System.Drawing.Point(8, 200)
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
        'lblMarkup
        '
        Me.lblMarkup.Location = New System.Drawing.Point(400, 40)
        Me.lblMarkup.Name = "lblMarkup"
        Me.lblMarkup.Size = New System.Drawing.Size(48, 16)
        Me.lblMarkup.TabIndex = 24
        Me.lblMarkup.Text = "Markup"
        '
        'lblPos
        '
        Me.lblPos.Location = New System.Drawing.Point(8, 8)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(100, 23)
        Me.lblPos.TabIndex = 26
        Me.lblPos.Text = "Pos"
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(8, 64)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(100, 20)
        Me.txtPart_n.TabIndex = 3
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(200, 64)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(112, 20)
        Me.txtPrice.TabIndex = 6
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(112, 64)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(32, 20)
        Me.txtQty.TabIndex = 4
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(112, 128)
        Me.txtComment.MaxLength = 200
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(220, 64)
        Me.txtComment.TabIndex = 9
        '
        'txtsales_memo
        '
        Me.txtsales_memo.Location = New System.Drawing.Point(112, 200)
        Me.txtsales_memo.Multiline = True
        Me.txtsales_memo.Name = "txtsales_memo"
        Me.txtsales_memo.Size = New System.Drawing.Size(220, 64)
        Me.txtsales_memo.TabIndex = 10
        '
        'txtMarkup
        '
        Me.txtMarkup.Location = New System.Drawing.Point(400, 64)
        Me.txtMarkup.Name = "txtMarkup"
        Me.txtMarkup.Size = New System.Drawing.Size(48, 20)
        Me.txtMarkup.TabIndex = 8
        '
        'txtPos
        '
        Me.txtPos.Location = New System.Drawing.Point(108, 8)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.Size = New System.Drawing.Size(100, 20)
        Me.txtPos.TabIndex = 1
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(8, 88)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(304, 20)
        Me.txtItemDesc.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(488, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "=/Part incl Discount"
        '
        'txtInclDisc
        '
        Me.txtInclDisc.Enabled = False
        Me.txtInclDisc.Location = New System.Drawing.Point(488, 64)
        Me.txtInclDisc.Name = "txtInclDisc"
        Me.txtInclDisc.Size = New System.Drawing.Size(100, 20)
        Me.txtInclDisc.TabIndex = 31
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
        Me.txtCurrency.Size = New System.Drawing.Size(100, 20)
        Me.txtCurrency.TabIndex = 33
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(752, 522)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 12
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(672, 522)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 11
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
        Me.txtTotal.Size = New System.Drawing.Size(100, 20)
        Me.txtTotal.TabIndex = 104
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
        'txtCostEur
        '
        Me.txtCostEur.Enabled = False
        Me.txtCostEur.Location = New System.Drawing.Point(720, 64)
        Me.txtCostEur.Name = "txtCostEur"
        Me.txtCostEur.ReadOnly = True
        Me.txtCostEur.Size = New System.Drawing.Size(100, 20)
        Me.txtCostEur.TabIndex = 152
        Me.txtCostEur.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(720, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 153
        Me.Label7.Text = "Cost €"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(328, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Qty in Ws."
        '
        'txtQtyWarehouse
        '
        Me.txtQtyWarehouse.Enabled = False
        Me.txtQtyWarehouse.Location = New System.Drawing.Point(400, 88)
        Me.txtQtyWarehouse.Name = "txtQtyWarehouse"
        Me.txtQtyWarehouse.ReadOnly = True
        Me.txtQtyWarehouse.Size = New System.Drawing.Size(48, 20)
        Me.txtQtyWarehouse.TabIndex = 154
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(5, 270)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 33)
        Me.Label24.TabIndex = 157
        Me.Label24.Text = "Sales Description"
        Me.Label24.Visible = False
        '
        'txtDescLong
        '
        Me.txtDescLong.Enabled = False
        Me.txtDescLong.Location = New System.Drawing.Point(108, 270)
        Me.txtDescLong.Name = "txtDescLong"
        Me.txtDescLong.Size = New System.Drawing.Size(529, 275)
        Me.txtDescLong.TabIndex = 156
        Me.txtDescLong.Text = ""
        Me.txtDescLong.Visible = False
        '
        'chkOptional
        '
        Me.chkOptional.AutoSize = True
        Me.chkOptional.Location = New System.Drawing.Point(603, 154)
        Me.chkOptional.Name = "chkOptional"
        Me.chkOptional.Size = New System.Drawing.Size(65, 17)
        Me.chkOptional.TabIndex = 158
        Me.chkOptional.Text = "Optional"
        Me.chkOptional.UseVisualStyleBackColor = True
        '
        'frmQuoteDet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(864, 557)
        Me.Controls.Add(Me.chkOptional)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtDescLong)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtQtyWarehouse)
        Me.Controls.Add(Me.txtCostEur)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboPrice_Type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.txtCurrency)
        Me.Controls.Add(Me.txtInclDisc)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.txtsales_memo)
        Me.Controls.Add(Me.txtMarkup)
        Me.Controls.Add(Me.txtPos)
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
        Me.Controls.Add(Me.lblMarkup)
        Me.Controls.Add(Me.lblPos)
        Me.Name = "frmQuoteDet"
        Me.Text = "Quote Det"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
