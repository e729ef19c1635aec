Partial Class frmSOOrderDet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboWrhs As System.Windows.Forms.ComboBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents chkBook As System.Windows.Forms.CheckBox
    Friend WithEvents cboPrice_Type As BriteVan.clsComboBox
    Friend WithEvents lblPrice_Type As System.Windows.Forms.Label
    Friend WithEvents chkConsumable As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtQtyWarehouse As System.Windows.Forms.TextBox
    Friend WithEvents btnIteminWarehouse As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.lblActivity = New System.Windows.Forms.Label()
        Me.txtPart_n = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtItemDesc = New System.Windows.Forms.TextBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnItem = New System.Windows.Forms.Button()
        Me.cboActivity = New BriteVan.clsComboBox()
        Me.cboWrhs = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkBook = New System.Windows.Forms.CheckBox()
        Me.cboPrice_Type = New BriteVan.clsComboBox()
        Me.lblPrice_Type = New System.Windows.Forms.Label()
        Me.chkConsumable = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtQtyWarehouse = New System.Windows.Forms.TextBox()
        Me.btnIteminWarehouse = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(264, 8)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(80, 16)
        Me.lblPrice.TabIndex = 12
        Me.lblPrice.Text = "Price"
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(120, 8)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(32, 16)
        Me.lblQty.TabIndex = 14
        Me.lblQty.Text = "Qty"
        '
        'lblActivity
        '
        Me.lblActivity.Location = New System.Drawing.Point(152, 8)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.Size = New System.Drawing.Size(40, 16)
        Me.lblActivity.TabIndex = 20
        Me.lblActivity.Text = "Activity"
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(8, 32)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(100, 20)
        Me.txtPart_n.TabIndex = 2
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(264, 32)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(112, 20)
        Me.txtPrice.TabIndex = 5
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(112, 32)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(32, 20)
        Me.txtQty.TabIndex = 3
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(8, 56)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 6
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(296, 168)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 9
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(216, 168)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 8
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(8, 8)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(40, 23)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "Item"
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Location = New System.Drawing.Point(152, 32)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(40, 21)
        Me.cboActivity.TabIndex = 4
        '
        'cboWrhs
        '
        Me.cboWrhs.Location = New System.Drawing.Point(96, 80)
        Me.cboWrhs.Name = "cboWrhs"
        Me.cboWrhs.Size = New System.Drawing.Size(280, 21)
        Me.cboWrhs.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "Warehouse"
        '
        'chkBook
        '
        Me.chkBook.Checked = True
        Me.chkBook.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBook.Location = New System.Drawing.Point(8, 120)
        Me.chkBook.Name = "chkBook"
        Me.chkBook.Size = New System.Drawing.Size(64, 16)
        Me.chkBook.TabIndex = 143
        Me.chkBook.TabStop = False
        Me.chkBook.Text = "book"
        '
        'cboPrice_Type
        '
        Me.cboPrice_Type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPrice_Type.DropDownWidth = 150
        Me.cboPrice_Type.Location = New System.Drawing.Point(200, 32)
        Me.cboPrice_Type.MaxDropDownItems = 20
        Me.cboPrice_Type.Name = "cboPrice_Type"
        Me.cboPrice_Type.Size = New System.Drawing.Size(56, 21)
        Me.cboPrice_Type.TabIndex = 144
        '
        'lblPrice_Type
        '
        Me.lblPrice_Type.Location = New System.Drawing.Point(200, 8)
        Me.lblPrice_Type.Name = "lblPrice_Type"
        Me.lblPrice_Type.Size = New System.Drawing.Size(64, 16)
        Me.lblPrice_Type.TabIndex = 145
        Me.lblPrice_Type.Text = "Price_Type"
        '
        'chkConsumable
        '
        Me.chkConsumable.Location = New System.Drawing.Point(80, 120)
        Me.chkConsumable.Name = "chkConsumable"
        Me.chkConsumable.Size = New System.Drawing.Size(104, 16)
        Me.chkConsumable.TabIndex = 146
        Me.chkConsumable.TabStop = False
        Me.chkConsumable.Text = "Consumable"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(264, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 150
        Me.Label6.Text = "Qty in Ws."
        '
        'txtQtyWarehouse
        '
        Me.txtQtyWarehouse.Enabled = False
        Me.txtQtyWarehouse.Location = New System.Drawing.Point(320, 120)
        Me.txtQtyWarehouse.Name = "txtQtyWarehouse"
        Me.txtQtyWarehouse.ReadOnly = True
        Me.txtQtyWarehouse.Size = New System.Drawing.Size(56, 20)
        Me.txtQtyWarehouse.TabIndex = 149
        '
        'btnIteminWarehouse
        '
        Me.btnIteminWarehouse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnIteminWarehouse.Location = New System.Drawing.Point(48, 8)
        Me.btnIteminWarehouse.Name = "btnIteminWarehouse"
        Me.btnIteminWarehouse.Size = New System.Drawing.Size(72, 23)
        Me.btnIteminWarehouse.TabIndex = 151
        Me.btnIteminWarehouse.Text = "Warehouse"
        '
        'frmSOOrderDet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(392, 205)
        Me.Controls.Add(Me.btnIteminWarehouse)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtQtyWarehouse)
        Me.Controls.Add(Me.chkConsumable)
        Me.Controls.Add(Me.cboPrice_Type)
        Me.Controls.Add(Me.lblPrice_Type)
        Me.Controls.Add(Me.chkBook)
        Me.Controls.Add(Me.cboWrhs)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.lblActivity)
        Me.Name = "frmSOOrderDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parts for SO"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
