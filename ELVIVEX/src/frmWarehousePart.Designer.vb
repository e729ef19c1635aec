Partial Class frmWarehousePart
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents lblLastInvQty As System.Windows.Forms.Label
    Friend WithEvents txtBin As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents txtMax As System.Windows.Forms.TextBox
    Friend WithEvents txtLastInvQty As System.Windows.Forms.TextBox
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents cboWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMemo = New System.Windows.Forms.Label
        Me.lblBin = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.lblMin = New System.Windows.Forms.Label
        Me.lblMax = New System.Windows.Forms.Label
        Me.lblLastInvQty = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtBin = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.txtMax = New System.Windows.Forms.TextBox
        Me.txtLastInvQty = New System.Windows.Forms.TextBox
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.cboWarehouse = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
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
        Me.lblQty.Location = New System.Drawing.Point(8, 80)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(80, 23)
        Me.lblQty.TabIndex = 12
        Me.lblQty.Text = "Qty"
        '
        'lblMin
        '
        Me.lblMin.Location = New System.Drawing.Point(8, 104)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(80, 23)
        Me.lblMin.TabIndex = 14
        Me.lblMin.Text = "Min"
        '
        'lblMax
        '
        Me.lblMax.Location = New System.Drawing.Point(8, 128)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(80, 23)
        Me.lblMax.TabIndex = 16
        Me.lblMax.Text = "Max"
        '
        'lblLastInvQty
        '
        Me.lblLastInvQty.Location = New System.Drawing.Point(8, 216)
        Me.lblLastInvQty.Name = "lblLastInvQty"
        Me.lblLastInvQty.Size = New System.Drawing.Size(80, 23)
        Me.lblLastInvQty.TabIndex = 18
        Me.lblLastInvQty.Text = "LastInvQty"
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(104, 152)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(368, 56)
        Me.txtComment.TabIndex = 8
        Me.txtComment.Text = ""
        '
        'txtBin
        '
        Me.txtBin.Location = New System.Drawing.Point(104, 56)
        Me.txtBin.MaxLength = 25
        Me.txtBin.Name = "txtBin"
        Me.txtBin.TabIndex = 4
        Me.txtBin.Text = ""
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(104, 80)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.TabIndex = 5
        Me.txtQty.Text = ""
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(104, 104)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.TabIndex = 6
        Me.txtMin.Text = ""
        '
        'txtMax
        '
        Me.txtMax.Location = New System.Drawing.Point(104, 128)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.TabIndex = 7
        Me.txtMax.Text = ""
        '
        'txtLastInvQty
        '
        Me.txtLastInvQty.Location = New System.Drawing.Point(104, 216)
        Me.txtLastInvQty.Name = "txtLastInvQty"
        Me.txtLastInvQty.TabIndex = 9
        Me.txtLastInvQty.Text = ""
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(288, 288)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 11
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(384, 288)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 12
        Me.btnSpeichern.Text = "Save"
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(312, 8)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(88, 23)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "Item"
        Me.btnItem.Visible = False
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(104, 32)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 3
        Me.txtItemDesc.Text = ""
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(104, 8)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.ReadOnly = True
        Me.txtPart_n.TabIndex = 2
        Me.txtPart_n.Text = ""
        '
        'cboWarehouse
        '
        Me.cboWarehouse.Enabled = False
        Me.cboWarehouse.Location = New System.Drawing.Point(104, 240)
        Me.cboWarehouse.Name = "cboWarehouse"
        Me.cboWarehouse.Size = New System.Drawing.Size(168, 21)
        Me.cboWarehouse.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Warehouse"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "Part_n"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 111
        Me.Label3.Text = "Item Description"
        '
        'frmWarehousePart
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 325)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboWarehouse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.lblMemo)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.lblBin)
        Me.Controls.Add(Me.txtBin)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.txtMin)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.txtMax)
        Me.Controls.Add(Me.lblLastInvQty)
        Me.Controls.Add(Me.txtLastInvQty)
        Me.Name = "frmWarehousePart"
        Me.Text = "Warehouse Part"
        Me.ResumeLayout(False)

    End Sub

End Class
