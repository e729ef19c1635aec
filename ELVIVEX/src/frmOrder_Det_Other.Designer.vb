<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrder_Det_Other
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDate_d As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents txtDate_d As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cboPart_n As BriteVan.clsComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDate_d = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.txtDate_d = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.cboActivity = New BriteVan.clsComboBox
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.lblPrice = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.lblActivity = New System.Windows.Forms.Label
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.cboPart_n = New BriteVan.clsComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblDate_d
        '
        Me.lblDate_d.Location = New System.Drawing.Point(8, 96)
        Me.lblDate_d.Name = "lblDate_d"
        Me.lblDate_d.Size = New System.Drawing.Size(56, 23)
        Me.lblDate_d.TabIndex = 14
        Me.lblDate_d.Text = "Date_d"
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(8, 120)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(56, 23)
        Me.lblComment.TabIndex = 16
        Me.lblComment.Text = "Comment"
        '
        'txtDate_d
        '
        Me.txtDate_d.Location = New System.Drawing.Point(64, 96)
        Me.txtDate_d.Name = "txtDate_d"
        Me.txtDate_d.TabIndex = 6
        Me.txtDate_d.Text = ""
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(64, 120)
        Me.txtComment.MaxLength = 200
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(272, 64)
        Me.txtComment.TabIndex = 7
        Me.txtComment.Text = ""
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Location = New System.Drawing.Point(176, 40)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(40, 21)
        Me.cboActivity.TabIndex = 3
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(8, 64)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(328, 20)
        Me.txtItemDesc.TabIndex = 5
        Me.txtItemDesc.Text = ""
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(224, 16)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(80, 16)
        Me.lblPrice.TabIndex = 118
        Me.lblPrice.Text = "Price"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(224, 40)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(112, 20)
        Me.txtPrice.TabIndex = 4
        Me.txtPrice.Text = ""
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(144, 16)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(32, 16)
        Me.lblQty.TabIndex = 120
        Me.lblQty.Text = "Qty"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(136, 40)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(32, 20)
        Me.txtQty.TabIndex = 2
        Me.txtQty.Text = ""
        '
        'lblActivity
        '
        Me.lblActivity.Location = New System.Drawing.Point(176, 16)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.Size = New System.Drawing.Size(40, 16)
        Me.lblActivity.TabIndex = 122
        Me.lblActivity.Text = "Activity"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(256, 208)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 9
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(176, 208)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 8
        Me.btnAbbrechen.Text = "Cancel"
        '
        'cboPart_n
        '
        Me.cboPart_n.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPart_n.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPart_n.DropDownWidth = 200
        Me.cboPart_n.Location = New System.Drawing.Point(8, 40)
        Me.cboPart_n.MaxDropDownItems = 20
        Me.cboPart_n.Name = "cboPart_n"
        Me.cboPart_n.Size = New System.Drawing.Size(120, 21)
        Me.cboPart_n.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "Part_n"
        '
        'frmOrder_Det_Other
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 254)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboPart_n)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.lblActivity)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.lblDate_d)
        Me.Controls.Add(Me.txtDate_d)
        Me.Controls.Add(Me.lblComment)
        Me.Name = "frmOrder_Det_Other"
        Me.Text = "Order Det Other"
        Me.ResumeLayout(False)

    End Sub

End Class
