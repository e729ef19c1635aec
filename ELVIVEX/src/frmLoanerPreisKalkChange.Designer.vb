<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoanerPreisKalkChange
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents txtFactor As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents btnUebernehmen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.txtPart_n = New System.Windows.Forms.TextBox()
        Me.txtItemDesc = New System.Windows.Forms.TextBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.txtFactor = New System.Windows.Forms.TextBox()
        Me.txtCalcPrice = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.btnUebernehmen = New System.Windows.Forms.Button()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "Part"
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(120, 14)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.ReadOnly = True
        Me.txtPart_n.Size = New System.Drawing.Size(120, 20)
        Me.txtPart_n.TabStop = False
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(120, 38)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.ReadOnly = True
        Me.txtItemDesc.Size = New System.Drawing.Size(240, 20)
        Me.txtItemDesc.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "Cost"
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(120, 62)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.ReadOnly = True
        Me.txtCost.Size = New System.Drawing.Size(120, 20)
        Me.txtCost.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "Factor"
        '
        'txtFactor
        '
        Me.txtFactor.Location = New System.Drawing.Point(120, 86)
        Me.txtFactor.Name = "txtFactor"
        Me.txtFactor.ReadOnly = True
        Me.txtFactor.Size = New System.Drawing.Size(120, 20)
        Me.txtFactor.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "Calc. price"
        '
        'txtCalcPrice
        '
        Me.txtCalcPrice.Location = New System.Drawing.Point(120, 110)
        Me.txtCalcPrice.Name = "txtCalcPrice"
        Me.txtCalcPrice.ReadOnly = True
        Me.txtCalcPrice.Size = New System.Drawing.Size(120, 20)
        Me.txtCalcPrice.TabStop = False
        '
        'btnUebernehmen
        '
        Me.btnUebernehmen.Location = New System.Drawing.Point(248, 108)
        Me.btnUebernehmen.Name = "btnUebernehmen"
        Me.btnUebernehmen.Size = New System.Drawing.Size(40, 23)
        Me.btnUebernehmen.TabIndex = 2
        Me.btnUebernehmen.Text = "=>"
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(16, 144)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(96, 16)
        Me.lblPrice.Text = "List price"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(120, 142)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(120, 20)
        Me.txtPrice.TabIndex = 1
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(280, 184)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 3
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(192, 184)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(80, 23)
        Me.btnAbbrechen.TabIndex = 4
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmLoanerPreisKalkChange
        '
        Me.AcceptButton = Me.btnSpeichern
        Me.CancelButton = Me.btnAbbrechen
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 222)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFactor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCalcPrice)
        Me.Controls.Add(Me.btnUebernehmen)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmLoanerPreisKalkChange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change price"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
