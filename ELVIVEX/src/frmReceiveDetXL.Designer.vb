<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceiveDetXL
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtOEM_Ref_n As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblLoan_n As System.Windows.Forms.Label
    Friend WithEvents lblPart_n As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblBin As System.Windows.Forms.Label
    Friend WithEvents txtLoan_n As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents txtBin As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents lblOrder_n As System.Windows.Forms.Label
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents lblRec_Rem As System.Windows.Forms.Label
    Friend WithEvents chkBooked As System.Windows.Forms.CheckBox
    Friend WithEvents chkRec As System.Windows.Forms.CheckBox
    Friend WithEvents lblRec As System.Windows.Forms.Label
    Friend WithEvents lblBooked As System.Windows.Forms.Label
    Friend WithEvents txtRec_Rem As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLoan_n = New System.Windows.Forms.Label
        Me.lblPart_n = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.lblBin = New System.Windows.Forms.Label
        Me.txtLoan_n = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.txtBin = New System.Windows.Forms.TextBox
        Me.txtRec_Rem = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.lblOrder_n = New System.Windows.Forms.Label
        Me.txtOrder_n = New System.Windows.Forms.TextBox
        Me.lblRec_Rem = New System.Windows.Forms.Label
        Me.chkBooked = New System.Windows.Forms.CheckBox
        Me.chkRec = New System.Windows.Forms.CheckBox
        Me.lblRec = New System.Windows.Forms.Label
        Me.lblBooked = New System.Windows.Forms.Label
        Me.txtOEM_Ref_n = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblLoan_n
        '
        Me.lblLoan_n.Location = New System.Drawing.Point(112, 8)
        Me.lblLoan_n.Name = "lblLoan_n"
        Me.lblLoan_n.Size = New System.Drawing.Size(72, 16)
        Me.lblLoan_n.TabIndex = 2
        Me.lblLoan_n.Text = "Loan No."
        '
        'lblPart_n
        '
        Me.lblPart_n.Location = New System.Drawing.Point(8, 8)
        Me.lblPart_n.Name = "lblPart_n"
        Me.lblPart_n.Size = New System.Drawing.Size(64, 16)
        Me.lblPart_n.TabIndex = 1
        Me.lblPart_n.Text = "Part No."
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(424, 8)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(24, 16)
        Me.lblSN.TabIndex = 5
        Me.lblSN.Text = "S/N"
        '
        'lblBin
        '
        Me.lblBin.Location = New System.Drawing.Point(320, 8)
        Me.lblBin.Name = "lblBin"
        Me.lblBin.Size = New System.Drawing.Size(24, 16)
        Me.lblBin.TabIndex = 4
        Me.lblBin.Text = "Bin"
        '
        'txtLoan_n
        '
        Me.txtLoan_n.Location = New System.Drawing.Point(112, 32)
        Me.txtLoan_n.MaxLength = 15
        Me.txtLoan_n.Name = "txtLoan_n"
        Me.txtLoan_n.Size = New System.Drawing.Size(100, 20)
        Me.txtLoan_n.TabIndex = 2
        '
        'txtPart_n
        '
        Me.txtPart_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPart_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtPart_n.Location = New System.Drawing.Point(8, 32)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(100, 20)
        Me.txtPart_n.TabIndex = 1
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(424, 32)
        Me.txtSN.MaxLength = 20
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(100, 20)
        Me.txtSN.TabIndex = 5
        '
        'txtBin
        '
        Me.txtBin.Location = New System.Drawing.Point(320, 32)
        Me.txtBin.MaxLength = 10
        Me.txtBin.Name = "txtBin"
        Me.txtBin.Size = New System.Drawing.Size(100, 20)
        Me.txtBin.TabIndex = 4
        '
        'txtRec_Rem
        '
        Me.txtRec_Rem.Location = New System.Drawing.Point(12, 96)
        Me.txtRec_Rem.MaxLength = 250
        Me.txtRec_Rem.Name = "txtRec_Rem"
        Me.txtRec_Rem.Size = New System.Drawing.Size(512, 20)
        Me.txtRec_Rem.TabIndex = 8
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(702, 144)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 10
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(622, 144)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(72, 23)
        Me.btnAbbrechen.TabIndex = 9
        Me.btnAbbrechen.Text = "Cancel"
        '
        'lblOrder_n
        '
        Me.lblOrder_n.Location = New System.Drawing.Point(216, 8)
        Me.lblOrder_n.Name = "lblOrder_n"
        Me.lblOrder_n.Size = New System.Drawing.Size(80, 16)
        Me.lblOrder_n.TabIndex = 3
        Me.lblOrder_n.Text = "Order Ref. No."
        '
        'txtOrder_n
        '
        Me.txtOrder_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtOrder_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtOrder_n.Location = New System.Drawing.Point(216, 32)
        Me.txtOrder_n.MaxLength = 15
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(100, 20)
        Me.txtOrder_n.TabIndex = 3
        '
        'lblRec_Rem
        '
        Me.lblRec_Rem.Location = New System.Drawing.Point(12, 72)
        Me.lblRec_Rem.Name = "lblRec_Rem"
        Me.lblRec_Rem.Size = New System.Drawing.Size(56, 16)
        Me.lblRec_Rem.TabIndex = 8
        Me.lblRec_Rem.Text = "Comment"
        '
        'chkBooked
        '
        Me.chkBooked.Enabled = False
        Me.chkBooked.Location = New System.Drawing.Point(568, 32)
        Me.chkBooked.Name = "chkBooked"
        Me.chkBooked.Size = New System.Drawing.Size(16, 16)
        Me.chkBooked.TabIndex = 7
        Me.chkBooked.TabStop = False
        '
        'chkRec
        '
        Me.chkRec.Location = New System.Drawing.Point(536, 32)
        Me.chkRec.Name = "chkRec"
        Me.chkRec.Size = New System.Drawing.Size(16, 16)
        Me.chkRec.TabIndex = 6
        Me.chkRec.TabStop = False
        '
        'lblRec
        '
        Me.lblRec.Location = New System.Drawing.Point(528, 8)
        Me.lblRec.Name = "lblRec"
        Me.lblRec.Size = New System.Drawing.Size(24, 16)
        Me.lblRec.TabIndex = 6
        Me.lblRec.Text = "Rec"
        '
        'lblBooked
        '
        Me.lblBooked.Location = New System.Drawing.Point(560, 8)
        Me.lblBooked.Name = "lblBooked"
        Me.lblBooked.Size = New System.Drawing.Size(48, 16)
        Me.lblBooked.TabIndex = 7
        Me.lblBooked.Text = "Booked"
        '
        'txtOEM_Ref_n
        '
        Me.txtOEM_Ref_n.Location = New System.Drawing.Point(609, 32)
        Me.txtOEM_Ref_n.MaxLength = 20
        Me.txtOEM_Ref_n.Name = "txtOEM_Ref_n"
        Me.txtOEM_Ref_n.Size = New System.Drawing.Size(132, 20)
        Me.txtOEM_Ref_n.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(609, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "OEM Referenz Number"
        '
        'frmReceiveDetXL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(891, 179)
        Me.Controls.Add(Me.txtOEM_Ref_n)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkRec)
        Me.Controls.Add(Me.lblRec)
        Me.Controls.Add(Me.lblBooked)
        Me.Controls.Add(Me.chkBooked)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.txtLoan_n)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.txtBin)
        Me.Controls.Add(Me.txtRec_Rem)
        Me.Controls.Add(Me.lblOrder_n)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblLoan_n)
        Me.Controls.Add(Me.lblPart_n)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblBin)
        Me.Controls.Add(Me.lblRec_Rem)
        Me.Name = "frmReceiveDetXL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Details XL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
