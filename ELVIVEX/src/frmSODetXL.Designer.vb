<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSODetXL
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
    Friend WithEvents lblPart_n As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblReceiveInstruction As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtReceiveInstruction As System.Windows.Forms.TextBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPart_n = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblReceiveInstruction = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtReceiveInstruction = New System.Windows.Forms.TextBox
        Me.cboActivity = New BriteVan.clsComboBox
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtLoan_n = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPlace = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboSE_Comment = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblPart_n
        '
        Me.lblPart_n.Location = New System.Drawing.Point(128, 8)
        Me.lblPart_n.Name = "lblPart_n"
        Me.lblPart_n.TabIndex = 10
        Me.lblPart_n.Text = "Part_n"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(232, 8)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(48, 23)
        Me.lblSN.TabIndex = 14
        Me.lblSN.Text = "SN"
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(8, 152)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.TabIndex = 26
        Me.lblComment.Text = "Comment"
        '
        'lblReceiveInstruction
        '
        Me.lblReceiveInstruction.Location = New System.Drawing.Point(8, 88)
        Me.lblReceiveInstruction.Name = "lblReceiveInstruction"
        Me.lblReceiveInstruction.TabIndex = 40
        Me.lblReceiveInstruction.Text = "ReceiveInstruction"
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(128, 32)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.ReadOnly = True
        Me.txtPart_n.TabIndex = 11
        Me.txtPart_n.TabStop = False
        Me.txtPart_n.Text = ""
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(232, 32)
        Me.txtSN.MaxLength = 20
        Me.txtSN.Name = "txtSN"
        Me.txtSN.ReadOnly = True
        Me.txtSN.TabIndex = 2
        Me.txtSN.Text = ""
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(112, 152)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(608, 136)
        Me.txtComment.TabIndex = 5
        Me.txtComment.Text = ""
        '
        'txtReceiveInstruction
        '
        Me.txtReceiveInstruction.Location = New System.Drawing.Point(112, 88)
        Me.txtReceiveInstruction.MaxLength = 250
        Me.txtReceiveInstruction.Name = "txtReceiveInstruction"
        Me.txtReceiveInstruction.ReadOnly = True
        Me.txtReceiveInstruction.Size = New System.Drawing.Size(448, 20)
        Me.txtReceiveInstruction.TabIndex = 41
        Me.txtReceiveInstruction.TabStop = False
        Me.txtReceiveInstruction.Text = ""
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Enabled = False
        Me.cboActivity.Location = New System.Drawing.Point(336, 32)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(40, 21)
        Me.cboActivity.TabIndex = 3
        '
        'btnItem
        '
        Me.btnItem.Enabled = False
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(8, 8)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(120, 23)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "Loaner"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(8, 56)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.ReadOnly = True
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 123
        Me.txtItemDesc.TabStop = False
        Me.txtItemDesc.Text = ""
        '
        'txtLoan_n
        '
        Me.txtLoan_n.Location = New System.Drawing.Point(8, 32)
        Me.txtLoan_n.Name = "txtLoan_n"
        Me.txtLoan_n.ReadOnly = True
        Me.txtLoan_n.Size = New System.Drawing.Size(120, 20)
        Me.txtLoan_n.TabIndex = 116
        Me.txtLoan_n.TabStop = False
        Me.txtLoan_n.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(336, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "Activity"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(640, 304)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 7
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(560, 304)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 6
        Me.btnAbbrechen.Text = "Cancel"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(384, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 226
        Me.Label5.Text = "Place"
        '
        'txtPlace
        '
        Me.txtPlace.Location = New System.Drawing.Point(432, 56)
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.ReadOnly = True
        Me.txtPlace.Size = New System.Drawing.Size(128, 20)
        Me.txtPlace.TabIndex = 227
        Me.txtPlace.TabStop = False
        Me.txtPlace.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 228
        Me.Label6.Text = "SE_Comment"
        '
        'cboSE_Comment
        '
        Me.cboSE_Comment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSE_Comment.DropDownWidth = 150
        Me.cboSE_Comment.Location = New System.Drawing.Point(112, 112)
        Me.cboSE_Comment.MaxDropDownItems = 20
        Me.cboSE_Comment.Name = "cboSE_Comment"
        Me.cboSE_Comment.Size = New System.Drawing.Size(448, 21)
        Me.cboSE_Comment.TabIndex = 4
        '
        'frmSODetXL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(736, 341)
        Me.Controls.Add(Me.cboSE_Comment)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPlace)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtLoan_n)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.txtReceiveInstruction)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPart_n)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.lblReceiveInstruction)
        Me.Name = "frmSODetXL"
        Me.Text = "SO Loaner Det"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents txtLoan_n As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboSE_Comment As System.Windows.Forms.ComboBox
End Class
