<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAfterLoginVersion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFEVersion As System.Windows.Forms.TextBox
    Friend WithEvents txtDBVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSetup As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnSetupPfad As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnSynchro As System.Windows.Forms.Button
    Friend WithEvents btnEnde As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblMeldung As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtFEVersion = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtDBVersion = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSetup = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSynchro = New System.Windows.Forms.Button
        Me.btnEnde = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSetup = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnSetupPfad = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.lblMeldung = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFEVersion
        '
        Me.txtFEVersion.Enabled = False
        Me.txtFEVersion.Location = New System.Drawing.Point(128, 40)
        Me.txtFEVersion.MaxLength = 10
        Me.txtFEVersion.Name = "txtFEVersion"
        Me.txtFEVersion.Size = New System.Drawing.Size(128, 20)
        Me.txtFEVersion.TabIndex = 164
        Me.txtFEVersion.Text = ""
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(16, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 167
        Me.Label10.Text = "Ihre Version"
        '
        'txtDBVersion
        '
        Me.txtDBVersion.Enabled = False
        Me.txtDBVersion.Location = New System.Drawing.Point(128, 64)
        Me.txtDBVersion.MaxLength = 10
        Me.txtDBVersion.Name = "txtDBVersion"
        Me.txtDBVersion.Size = New System.Drawing.Size(128, 20)
        Me.txtDBVersion.TabIndex = 165
        Me.txtDBVersion.Text = ""
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(16, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 166
        Me.Label5.Text = "Datenbank-Version"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(528, 24)
        Me.Label1.TabIndex = 168
        Me.Label1.Text = "Die Version Ihrer Anwendung unterscheidet sich von dem Datenstand auf dem Server:" & _
            ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(528, 24)
        Me.Label2.TabIndex = 169
        Me.Label2.Text = "Das kann daran liegen, daß die Version auf dem Server aktualisiert wurde und Sie " & _
            "eine neue Version brauchen."
        '
        'btnSetup
        '
        Me.btnSetup.Location = New System.Drawing.Point(16, 160)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(376, 23)
        Me.btnSetup.TabIndex = 170
        Me.btnSetup.Text = "neue Version auf Ihrem Rechner installieren (Button1)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 232)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(528, 24)
        Me.Label3.TabIndex = 171
        Me.Label3.Text = "Oder es kann daran liegen, daß Ihre lokale Datenbank nocht nicht mit dem Server r" & _
            "epliziert wurde und daher noch nicht die aktuelle Version enthält."
        '
        'btnSynchro
        '
        Me.btnSynchro.Location = New System.Drawing.Point(16, 272)
        Me.btnSynchro.Name = "btnSynchro"
        Me.btnSynchro.Size = New System.Drawing.Size(376, 23)
        Me.btnSynchro.TabIndex = 172
        Me.btnSynchro.Text = "Synchronisation der lokalen Datenbank durchführen (Button2)"
        '
        'btnEnde
        '
        Me.btnEnde.Location = New System.Drawing.Point(16, 368)
        Me.btnEnde.Name = "btnEnde"
        Me.btnEnde.Size = New System.Drawing.Size(376, 23)
        Me.btnEnde.TabIndex = 174
        Me.btnEnde.Text = "Programmende"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 328)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(528, 24)
        Me.Label4.TabIndex = 173
        Me.Label4.Text = "Oder es liegt ein anderer Fehler vor. Dann das Programm beenden und neu starten."
        '
        'txtSetup
        '
        Me.txtSetup.Enabled = False
        Me.txtSetup.Location = New System.Drawing.Point(88, 192)
        Me.txtSetup.MaxLength = 10
        Me.txtSetup.Name = "txtSetup"
        Me.txtSetup.Size = New System.Drawing.Size(432, 20)
        Me.txtSetup.TabIndex = 175
        Me.txtSetup.Text = ""
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(16, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 176
        Me.Label6.Text = "Setup Pfad"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(16, 216)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(536, 2)
        Me.Panel1.TabIndex = 177
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(536, 2)
        Me.Panel2.TabIndex = 178
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(16, 312)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(536, 2)
        Me.Panel3.TabIndex = 178
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(536, 2)
        Me.Panel4.TabIndex = 178
        '
        'btnSetupPfad
        '
        Me.btnSetupPfad.Location = New System.Drawing.Point(528, 192)
        Me.btnSetupPfad.Name = "btnSetupPfad"
        Me.btnSetupPfad.Size = New System.Drawing.Size(24, 24)
        Me.btnSetupPfad.TabIndex = 179
        Me.btnSetupPfad.Text = "..."
        '
        'lblMeldung
        '
        Me.lblMeldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeldung.Location = New System.Drawing.Point(16, 96)
        Me.lblMeldung.Name = "lblMeldung"
        Me.lblMeldung.Size = New System.Drawing.Size(528, 24)
        Me.lblMeldung.TabIndex = 180
        '
        'frmAfterLoginVersion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(576, 397)
        Me.Controls.Add(Me.lblMeldung)
        Me.Controls.Add(Me.btnSetupPfad)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSetup)
        Me.Controls.Add(Me.btnEnde)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnSynchro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFEVersion)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtDBVersion)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmAfterLoginVersion"
        Me.Text = "falsche Version"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
