<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWarehouseScrap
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

    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents lblBin As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents txtBin As System.Windows.Forms.TextBox
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtScrap As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblMemo = New System.Windows.Forms.Label
        Me.lblBin = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.txtBin = New System.Windows.Forms.TextBox
        Me.txtScrap = New System.Windows.Forms.TextBox
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblMemo
        '
        Me.lblMemo.Location = New System.Drawing.Point(8, 152)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(80, 23)
        Me.lblMemo.TabIndex = 8
        Me.lblMemo.Text = "Comment"
        '
        'lblBin
        '
        Me.lblBin.Location = New System.Drawing.Point(8, 56)
        Me.lblBin.Name = "lblBin"
        Me.lblBin.Size = New System.Drawing.Size(80, 23)
        Me.lblBin.TabIndex = 10
        Me.lblBin.Text = "Bin"
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(8, 104)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(80, 23)
        Me.lblQty.TabIndex = 12
        Me.lblQty.Text = "Scrap"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(104, 152)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(368, 56)
        Me.txtMemo.TabIndex = 2
        Me.txtMemo.Text = ""
        '
        'txtBin
        '
        Me.txtBin.Location = New System.Drawing.Point(104, 56)
        Me.txtBin.MaxLength = 25
        Me.txtBin.Name = "txtBin"
        Me.txtBin.ReadOnly = True
        Me.txtBin.TabIndex = 11
        Me.txtBin.TabStop = False
        Me.txtBin.Text = ""
        '
        'txtScrap
        '
        Me.txtScrap.Location = New System.Drawing.Point(104, 104)
        Me.txtScrap.Name = "txtScrap"
        Me.txtScrap.TabIndex = 1
        Me.txtScrap.Text = ""
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(288, 216)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 3
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(384, 216)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 4
        Me.btnSpeichern.Text = "Save"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(104, 32)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.ReadOnly = True
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 107
        Me.txtItemDesc.TabStop = False
        Me.txtItemDesc.Text = ""
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(104, 8)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.ReadOnly = True
        Me.txtPart_n.TabIndex = 106
        Me.txtPart_n.TabStop = False
        Me.txtPart_n.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Part No"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "Description"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(104, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 23)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Positive Numbers will be scraped, negative numbers unscraped"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(104, 80)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.TabIndex = 112
        Me.txtQty.TabStop = False
        Me.txtQty.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Qty"
        '
        'frmWarehouseScrap
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 261)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.lblMemo)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.lblBin)
        Me.Controls.Add(Me.txtBin)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.txtScrap)
        Me.Name = "frmWarehouseScrap"
        Me.Text = "Scrap and negative Numbersunscrap"
        Me.ResumeLayout(False)

    End Sub

End Class
