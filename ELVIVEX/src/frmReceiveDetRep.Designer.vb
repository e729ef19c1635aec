Partial Public Class frmReceiveDetRep
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    'Das Formular überschreibt den Löschvorgang der übergeordneten Klasse
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblItem_n As System.Windows.Forms.Label
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents lblRec As System.Windows.Forms.Label
    Friend WithEvents lblBooked As System.Windows.Forms.Label
    Friend WithEvents txtItem_n As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents txtActivity As System.Windows.Forms.TextBox
    Friend WithEvents chkRec As System.Windows.Forms.CheckBox
    Friend WithEvents chkBooked As System.Windows.Forms.CheckBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents lblRef_n As System.Windows.Forms.Label
    Friend WithEvents lblRef_Type As System.Windows.Forms.Label
    Friend WithEvents txtRef_n As System.Windows.Forms.TextBox
    Friend WithEvents txtRef_Type As System.Windows.Forms.TextBox
    Friend WithEvents lblReceivingComment As System.Windows.Forms.Label
    Friend WithEvents txtReceivingComment As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblItem_n = New System.Windows.Forms.Label()
        Me.lblItemDesc = New System.Windows.Forms.Label()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.lblRef_n = New System.Windows.Forms.Label()
        Me.lblRef_Type = New System.Windows.Forms.Label()
        Me.lblActivity = New System.Windows.Forms.Label()
        Me.lblRec = New System.Windows.Forms.Label()
        Me.lblBooked = New System.Windows.Forms.Label()
        Me.lblReceivingComment = New System.Windows.Forms.Label()
        Me.txtItem_n = New System.Windows.Forms.TextBox()
        Me.txtItemDesc = New System.Windows.Forms.TextBox()
        Me.txtSN = New System.Windows.Forms.TextBox()
        Me.txtRef_n = New System.Windows.Forms.TextBox()
        Me.txtRef_Type = New System.Windows.Forms.TextBox()
        Me.txtActivity = New System.Windows.Forms.TextBox()
        Me.txtReceivingComment = New System.Windows.Forms.TextBox()
        Me.chkRec = New System.Windows.Forms.CheckBox()
        Me.chkBooked = New System.Windows.Forms.CheckBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.txtPart_n = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblItem_n
        '
        Me.lblItem_n.Location = New System.Drawing.Point(8, 8)
        Me.lblItem_n.Name = "lblItem_n"
        Me.lblItem_n.Size = New System.Drawing.Size(100, 16)
        Me.lblItem_n.TabIndex = 6
        Me.lblItem_n.Text = "Item No."
        '
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(8, 64)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(56, 16)
        Me.lblItemDesc.TabIndex = 8
        Me.lblItemDesc.Text = "ItemDesc"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(216, 8)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(100, 16)
        Me.lblSN.TabIndex = 10
        Me.lblSN.Text = "S/N"
        '
        'lblRef_n
        '
        Me.lblRef_n.Location = New System.Drawing.Point(352, 8)
        Me.lblRef_n.Name = "lblRef_n"
        Me.lblRef_n.Size = New System.Drawing.Size(80, 16)
        Me.lblRef_n.TabIndex = 18
        Me.lblRef_n.Text = "Ref_n"
        '
        'lblRef_Type
        '
        Me.lblRef_Type.Location = New System.Drawing.Point(320, 8)
        Me.lblRef_Type.Name = "lblRef_Type"
        Me.lblRef_Type.Size = New System.Drawing.Size(32, 16)
        Me.lblRef_Type.TabIndex = 20
        Me.lblRef_Type.Text = "Type"
        '
        'lblActivity
        '
        Me.lblActivity.Location = New System.Drawing.Point(456, 8)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.Size = New System.Drawing.Size(24, 16)
        Me.lblActivity.TabIndex = 22
        Me.lblActivity.Text = "Act"
        '
        'lblRec
        '
        Me.lblRec.Location = New System.Drawing.Point(480, 8)
        Me.lblRec.Name = "lblRec"
        Me.lblRec.Size = New System.Drawing.Size(24, 16)
        Me.lblRec.TabIndex = 24
        Me.lblRec.Text = "Rec"
        '
        'lblBooked
        '
        Me.lblBooked.Location = New System.Drawing.Point(504, 8)
        Me.lblBooked.Name = "lblBooked"
        Me.lblBooked.Size = New System.Drawing.Size(48, 16)
        Me.lblBooked.TabIndex = 28
        Me.lblBooked.Text = "Booked"
        '
        'lblReceivingComment
        '
        Me.lblReceivingComment.Location = New System.Drawing.Point(552, 8)
        Me.lblReceivingComment.Name = "lblReceivingComment"
        Me.lblReceivingComment.Size = New System.Drawing.Size(112, 16)
        Me.lblReceivingComment.TabIndex = 56
        Me.lblReceivingComment.Text = "Receiving Comment"
        '
        'txtItem_n
        '
        Me.txtItem_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtItem_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtItem_n.Location = New System.Drawing.Point(8, 32)
        Me.txtItem_n.MaxLength = 20
        Me.txtItem_n.Name = "txtItem_n"
        Me.txtItem_n.TabIndex = 1
        Me.txtItem_n.Text = ""
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(64, 64)
        Me.txtItemDesc.MaxLength = 50
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(480, 20)
        Me.txtItemDesc.TabIndex = 9
        Me.txtItemDesc.Text = ""
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(216, 32)
        Me.txtSN.MaxLength = 20
        Me.txtSN.Name = "txtSN"
        Me.txtSN.TabIndex = 2
        Me.txtSN.Text = ""
        '
        'txtRef_n
        '
        Me.txtRef_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtRef_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtRef_n.Location = New System.Drawing.Point(352, 32)
        Me.txtRef_n.MaxLength = 15
        Me.txtRef_n.Name = "txtRef_n"
        Me.txtRef_n.TabIndex = 4
        Me.txtRef_n.Text = ""
        '
        'txtRef_Type
        '
        Me.txtRef_Type.Location = New System.Drawing.Point(320, 32)
        Me.txtRef_Type.MaxLength = 2
        Me.txtRef_Type.Name = "txtRef_Type"
        Me.txtRef_Type.Size = New System.Drawing.Size(32, 20)
        Me.txtRef_Type.TabIndex = 3
        Me.txtRef_Type.Text = ""
        '
        'txtActivity
        '
        Me.txtActivity.Location = New System.Drawing.Point(456, 32)
        Me.txtActivity.MaxLength = 2
        Me.txtActivity.Name = "txtActivity"
        Me.txtActivity.Size = New System.Drawing.Size(24, 20)
        Me.txtActivity.TabIndex = 5
        Me.txtActivity.Text = ""
        '
        'txtReceivingComment
        '
        Me.txtReceivingComment.Location = New System.Drawing.Point(552, 32)
        Me.txtReceivingComment.Multiline = True
        Me.txtReceivingComment.Name = "txtReceivingComment"
        Me.txtReceivingComment.Size = New System.Drawing.Size(336, 56)
        Me.txtReceivingComment.TabIndex = 8
        Me.txtReceivingComment.Text = ""
        '
        'chkRec
        '
        Me.chkRec.Location = New System.Drawing.Point(488, 32)
        Me.chkRec.Name = "chkRec"
        Me.chkRec.Size = New System.Drawing.Size(16, 16)
        Me.chkRec.TabIndex = 6
        Me.chkRec.TabStop = False
        '
        'chkBooked
        '
        Me.chkBooked.Enabled = False
        Me.chkBooked.Location = New System.Drawing.Point(512, 32)
        Me.chkBooked.Name = "chkBooked"
        Me.chkBooked.Size = New System.Drawing.Size(16, 16)
        Me.chkBooked.TabIndex = 7
        Me.chkBooked.TabStop = False
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(808, 104)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 11
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(728, 104)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(72, 23)
        Me.btnAbbrechen.TabIndex = 10
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtPart_n
        '
        Me.txtPart_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPart_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtPart_n.Location = New System.Drawing.Point(112, 32)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.TabIndex = 57
        Me.txtPart_n.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(112, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Part No."
        '
        'frmReceiveDetRep
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(896, 142)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.chkBooked)
        Me.Controls.Add(Me.chkRec)
        Me.Controls.Add(Me.txtItem_n)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.txtRef_n)
        Me.Controls.Add(Me.txtRef_Type)
        Me.Controls.Add(Me.txtActivity)
        Me.Controls.Add(Me.txtReceivingComment)
        Me.Controls.Add(Me.lblItem_n)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblRef_n)
        Me.Controls.Add(Me.lblRef_Type)
        Me.Controls.Add(Me.lblActivity)
        Me.Controls.Add(Me.lblRec)
        Me.Controls.Add(Me.lblBooked)
        Me.Controls.Add(Me.lblReceivingComment)
        Me.Name = "frmReceiveDetRep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Details Repairs"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
