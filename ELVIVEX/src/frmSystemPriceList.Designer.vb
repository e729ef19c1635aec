<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemPriceList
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCate = New System.Windows.Forms.Label
        Me.lblQtySug = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtQtySug = New System.Windows.Forms.TextBox
        Me.cboCate = New BriteVan.clsComboBox
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.txtListPrice = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkConsumable = New System.Windows.Forms.CheckBox
        Me.lblConsumable = New System.Windows.Forms.Label
        Me.txtPopUp = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblCate
        '
        Me.lblCate.Location = New System.Drawing.Point(200, 16)
        Me.lblCate.Name = "lblCate"
        Me.lblCate.TabIndex = 8
        Me.lblCate.Text = "Categorie"
        '
        'lblQtySug
        '
        Me.lblQtySug.Location = New System.Drawing.Point(144, 16)
        Me.lblQtySug.Name = "lblQtySug"
        Me.lblQtySug.Size = New System.Drawing.Size(48, 24)
        Me.lblQtySug.TabIndex = 10
        Me.lblQtySug.Text = "QtySug"
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(16, 40)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(120, 20)
        Me.txtPart_n.TabIndex = 2
        Me.txtPart_n.Text = ""
        '
        'txtQtySug
        '
        Me.txtQtySug.Location = New System.Drawing.Point(144, 40)
        Me.txtQtySug.Name = "txtQtySug"
        Me.txtQtySug.Size = New System.Drawing.Size(40, 20)
        Me.txtQtySug.TabIndex = 3
        Me.txtQtySug.Text = ""
        '
        'cboCate
        '
        Me.cboCate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCate.DropDownWidth = 200
        Me.cboCate.Location = New System.Drawing.Point(192, 40)
        Me.cboCate.MaxDropDownItems = 20
        Me.cboCate.Name = "cboCate"
        Me.cboCate.Size = New System.Drawing.Size(160, 21)
        Me.cboCate.TabIndex = 4
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(16, 8)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(100, 23)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "Item"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(16, 72)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(336, 20)
        Me.txtItemDesc.TabIndex = 7
        Me.txtItemDesc.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(712, 112)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 10
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(632, 112)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 9
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtListPrice
        '
        Me.txtListPrice.Location = New System.Drawing.Point(360, 40)
        Me.txtListPrice.Name = "txtListPrice"
        Me.txtListPrice.ReadOnly = True
        Me.txtListPrice.Size = New System.Drawing.Size(96, 20)
        Me.txtListPrice.TabIndex = 5
        Me.txtListPrice.TabStop = False
        Me.txtListPrice.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(360, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "Listprice"
        '
        'chkConsumable
        '
        Me.chkConsumable.Enabled = False
        Me.chkConsumable.Location = New System.Drawing.Point(360, 72)
        Me.chkConsumable.Name = "chkConsumable"
        Me.chkConsumable.Size = New System.Drawing.Size(16, 24)
        Me.chkConsumable.TabIndex = 8
        Me.chkConsumable.TabStop = False
        '
        'lblConsumable
        '
        Me.lblConsumable.Location = New System.Drawing.Point(376, 72)
        Me.lblConsumable.Name = "lblConsumable"
        Me.lblConsumable.Size = New System.Drawing.Size(80, 24)
        Me.lblConsumable.TabIndex = 210
        Me.lblConsumable.Text = "Consumable"
        '
        'txtPopUp
        '
        Me.txtPopUp.Location = New System.Drawing.Point(464, 40)
        Me.txtPopUp.Multiline = True
        Me.txtPopUp.Name = "txtPopUp"
        Me.txtPopUp.ReadOnly = True
        Me.txtPopUp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPopUp.Size = New System.Drawing.Size(328, 53)
        Me.txtPopUp.TabIndex = 6
        Me.txtPopUp.TabStop = False
        Me.txtPopUp.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(464, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 229
        Me.Label2.Text = "Popup"
        '
        'frmSystemPriceList
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(808, 150)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPopUp)
        Me.Controls.Add(Me.chkConsumable)
        Me.Controls.Add(Me.lblConsumable)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtListPrice)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.cboCate)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.lblCate)
        Me.Controls.Add(Me.lblQtySug)
        Me.Controls.Add(Me.txtQtySug)
        Me.Name = "frmSystemPriceList"
        Me.Text = "System"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblQtySug As System.Windows.Forms.Label
    Friend WithEvents txtQtySug As System.Windows.Forms.TextBox
    Friend WithEvents lblCate As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents cboCate As BriteVan.clsComboBox
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtListPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkConsumable As System.Windows.Forms.CheckBox
    Friend WithEvents lblConsumable As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPopUp As System.Windows.Forms.TextBox
End Class
