<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemConfig
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblLevl_ID As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents cboLevel As BriteVan.clsComboBox
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLevl_ID = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.cboLevel = New BriteVan.clsComboBox
        Me.SuspendLayout()
        '
        'lblLevl_ID
        '
        Me.lblLevl_ID.Location = New System.Drawing.Point(8, 56)
        Me.lblLevl_ID.Name = "lblLevl_ID"
        Me.lblLevl_ID.TabIndex = 8
        Me.lblLevl_ID.Text = "Level"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(8, 80)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.TabIndex = 10
        Me.lblSN.Text = "SN"
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(8, 128)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.TabIndex = 14
        Me.lblComment.Text = "Comment"
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(112, 80)
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(112, 20)
        Me.txtSN.TabIndex = 5
        Me.txtSN.Text = ""
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(112, 128)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(368, 136)
        Me.txtComment.TabIndex = 6
        Me.txtComment.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(400, 288)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 8
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.CausesValidation = False
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(320, 288)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 7
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnItem
        '
        Me.btnItem.CausesValidation = False
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(8, 16)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(88, 23)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "Item"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(112, 32)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 3
        Me.txtItemDesc.Text = ""
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(112, 8)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(112, 20)
        Me.txtPart_n.TabIndex = 2
        Me.txtPart_n.Text = ""
        '
        'cboLevel
        '
        Me.cboLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLevel.DropDownWidth = 150
        Me.cboLevel.Location = New System.Drawing.Point(112, 56)
        Me.cboLevel.MaxDropDownItems = 20
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(112, 21)
        Me.cboLevel.TabIndex = 4
        '
        'frmSystemConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(520, 349)
        Me.Controls.Add(Me.cboLevel)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblLevl_ID)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.txtComment)
        Me.Name = "frmSystemConfig"
        Me.Text = "System Configuration"
        Me.ResumeLayout(False)

    End Sub

End Class
