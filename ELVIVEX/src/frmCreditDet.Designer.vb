<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreditDet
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.lblItem_n = New System.Windows.Forms.Label()
        Me.lblItemDesc = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.lblPos = New System.Windows.Forms.Label()
        Me.lblRem = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtItem_n = New System.Windows.Forms.TextBox()
        Me.txtItemDesc = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtPos = New System.Windows.Forms.TextBox()
        Me.txtRem = New System.Windows.Forms.TextBox()
        Me.txtSubtotal = New System.Windows.Forms.TextBox()
        Me.lblSubtotal = New System.Windows.Forms.Label()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.txtActivity = New System.Windows.Forms.TextBox()
        Me.txtCustomtarifnr = New System.Windows.Forms.TextBox()
        Me.lblActivity = New System.Windows.Forms.Label()
        Me.lblCustomtarifnr = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(424, 16)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(24, 16)
        Me.lblQty.TabIndex = 6
        Me.lblQty.Text = "Qty"
        '
        'lblItem_n
        '
        Me.lblItem_n.Location = New System.Drawing.Point(48, 16)
        Me.lblItem_n.Name = "lblItem_n"
        Me.lblItem_n.Size = New System.Drawing.Size(40, 16)
        Me.lblItem_n.TabIndex = 8
        Me.lblItem_n.Text = "Item_n"
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(144, 16)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(56, 16)
        Me.lblItemDesc.TabIndex = 10
        Me.lblItemDesc.Text = "ItemDesc"
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(472, 16)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(32, 16)
        Me.lblPrice.TabIndex = 12
        Me.lblPrice.Text = "Price"
        '
        'lblPos
        '
        Me.lblPos.Location = New System.Drawing.Point(16, 16)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(24, 16)
        Me.lblPos.TabIndex = 14
        Me.lblPos.Text = "Pos"
        '
        'lblRem
        '
        Me.lblRem.Location = New System.Drawing.Point(216, 80)
        Me.lblRem.Name = "lblRem"
        Me.lblRem.Size = New System.Drawing.Size(32, 16)
        Me.lblRem.TabIndex = 16
        Me.lblRem.Text = "Rem"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(424, 40)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(40, 20)
        Me.txtQty.TabIndex = 4
        Me.txtQty.Text = ""
        '
        'txtItem_n
        '
        Me.txtItem_n.Location = New System.Drawing.Point(48, 40)
        Me.txtItem_n.MaxLength = 16
        Me.txtItem_n.Name = "txtItem_n"
        Me.txtItem_n.Size = New System.Drawing.Size(96, 20)
        Me.txtItem_n.TabIndex = 2
        Me.txtItem_n.Text = ""
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(144, 40)
        Me.txtItemDesc.MaxLength = 50
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(272, 20)
        Me.txtItemDesc.TabIndex = 3
        Me.txtItemDesc.Text = ""
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(472, 40)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtPrice.TabIndex = 5
        Me.txtPrice.Text = ""
        '
        'txtPos
        '
        Me.txtPos.Location = New System.Drawing.Point(16, 40)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.Size = New System.Drawing.Size(24, 20)
        Me.txtPos.TabIndex = 1
        Me.txtPos.Text = ""
        '
        'txtRem
        '
        Me.txtRem.Location = New System.Drawing.Point(216, 104)
        Me.txtRem.MaxLength = 250
        Me.txtRem.Name = "txtRem"
        Me.txtRem.Size = New System.Drawing.Size(432, 20)
        Me.txtRem.TabIndex = 9
        Me.txtRem.Text = ""
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Enabled = False
        Me.txtSubtotal.Location = New System.Drawing.Point(552, 40)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.ReadOnly = True
        Me.txtSubtotal.Size = New System.Drawing.Size(96, 20)
        Me.txtSubtotal.TabIndex = 6
        Me.txtSubtotal.TabStop = False
        Me.txtSubtotal.Text = ""
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Location = New System.Drawing.Point(552, 8)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(56, 29)
        Me.lblSubtotal.TabIndex = 107
        Me.lblSubtotal.Text = "Subtotal Qty*Price"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(568, 144)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 24)
        Me.btnSpeichern.TabIndex = 11
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(480, 144)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(80, 24)
        Me.btnAbbrechen.TabIndex = 10
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtActivity
        '
        Me.txtActivity.Enabled = False
        Me.txtActivity.Location = New System.Drawing.Point(16, 104)
        Me.txtActivity.MaxLength = 2
        Me.txtActivity.Name = "txtActivity"
        Me.txtActivity.Size = New System.Drawing.Size(40, 20)
        Me.txtActivity.TabIndex = 7
        Me.txtActivity.Text = ""
        '
        'txtCustomtarifnr
        '
        Me.txtCustomtarifnr.Location = New System.Drawing.Point(64, 104)
        Me.txtCustomtarifnr.MaxLength = 50
        Me.txtCustomtarifnr.Name = "txtCustomtarifnr"
        Me.txtCustomtarifnr.Size = New System.Drawing.Size(144, 20)
        Me.txtCustomtarifnr.TabIndex = 8
        Me.txtCustomtarifnr.Text = ""
        '
        'lblActivity
        '
        Me.lblActivity.Location = New System.Drawing.Point(16, 80)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.Size = New System.Drawing.Size(40, 16)
        Me.lblActivity.TabIndex = 111
        Me.lblActivity.Text = "Activity"
        '
        'lblCustomtarifnr
        '
        Me.lblCustomtarifnr.Location = New System.Drawing.Point(64, 80)
        Me.lblCustomtarifnr.Name = "lblCustomtarifnr"
        Me.lblCustomtarifnr.Size = New System.Drawing.Size(72, 16)
        Me.lblCustomtarifnr.TabIndex = 113
        Me.lblCustomtarifnr.Text = "Customtarifnr"
        '
        'frmCreditDet
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(664, 182)
        Me.Controls.Add(Me.txtActivity)
        Me.Controls.Add(Me.txtCustomtarifnr)
        Me.Controls.Add(Me.lblActivity)
        Me.Controls.Add(Me.lblCustomtarifnr)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtSubtotal)
        Me.Controls.Add(Me.lblSubtotal)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.txtItem_n)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.txtPos)
        Me.Controls.Add(Me.txtRem)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblItem_n)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.lblPos)
        Me.Controls.Add(Me.lblRem)
        Me.Name = "frmCreditDet"
        Me.Text = "Credit Details"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblItem_n As System.Windows.Forms.Label
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents lblRem As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtItem_n As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents txtRem As System.Windows.Forms.TextBox
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    Friend WithEvents txtActivity As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomtarifnr As System.Windows.Forms.TextBox
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents lblCustomtarifnr As System.Windows.Forms.Label

End Class
