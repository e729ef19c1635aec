<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmForecast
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

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents txtUmsatz As System.Windows.Forms.TextBox
    Friend WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents cboStat As System.Windows.Forms.ComboBox
    Friend WithEvents txtProzent As System.Windows.Forms.TextBox
    Friend WithEvents txtProjekt As System.Windows.Forms.TextBox
    Friend WithEvents txtErgUmsatz As System.Windows.Forms.TextBox
    Friend WithEvents txtErgZeitpunkt_d As System.Windows.Forms.TextBox
    Friend WithEvents txtZeitpunkt_d As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtUmsatz = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtBeschreibung = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboStat = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtProzent = New System.Windows.Forms.TextBox
        Me.txtProjekt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtErgUmsatz = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtErgZeitpunkt_d = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtZeitpunkt_d = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtUmsatz
        '
        Me.txtUmsatz.Location = New System.Drawing.Point(120, 64)
        Me.txtUmsatz.MaxLength = 40
        Me.txtUmsatz.Name = "txtUmsatz"
        Me.txtUmsatz.Size = New System.Drawing.Size(80, 20)
        Me.txtUmsatz.TabIndex = 135
        Me.txtUmsatz.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 16)
        Me.Label14.TabIndex = 141
        Me.Label14.Text = "Umsatz"
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Location = New System.Drawing.Point(120, 40)
        Me.txtBeschreibung.MaxLength = 60
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Size = New System.Drawing.Size(512, 20)
        Me.txtBeschreibung.TabIndex = 134
        Me.txtBeschreibung.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "Beschreibung"
        '
        'cboStat
        '
        Me.cboStat.Location = New System.Drawing.Point(120, 136)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(224, 21)
        Me.cboStat.TabIndex = 132
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 136)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 21)
        Me.Label15.TabIndex = 139
        Me.Label15.Text = "Status"
        '
        'txtProzent
        '
        Me.txtProzent.Location = New System.Drawing.Point(120, 88)
        Me.txtProzent.MaxLength = 40
        Me.txtProzent.Name = "txtProzent"
        Me.txtProzent.Size = New System.Drawing.Size(80, 20)
        Me.txtProzent.TabIndex = 136
        Me.txtProzent.Text = ""
        '
        'txtProjekt
        '
        Me.txtProjekt.Location = New System.Drawing.Point(120, 16)
        Me.txtProjekt.MaxLength = 60
        Me.txtProjekt.Name = "txtProjekt"
        Me.txtProjekt.Size = New System.Drawing.Size(224, 20)
        Me.txtProjekt.TabIndex = 133
        Me.txtProjekt.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 12)
        Me.Label6.TabIndex = 138
        Me.Label6.Text = "Wahrscheinlichkeit"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "Projekt"
        '
        'txtErgUmsatz
        '
        Me.txtErgUmsatz.Location = New System.Drawing.Point(120, 168)
        Me.txtErgUmsatz.MaxLength = 40
        Me.txtErgUmsatz.Name = "txtErgUmsatz"
        Me.txtErgUmsatz.Size = New System.Drawing.Size(80, 20)
        Me.txtErgUmsatz.TabIndex = 142
        Me.txtErgUmsatz.Text = ""
        Me.txtErgUmsatz.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 145
        Me.Label2.Text = "Umsatz erreicht"
        Me.Label2.Visible = False
        '
        'txtErgZeitpunkt_d
        '
        Me.txtErgZeitpunkt_d.Location = New System.Drawing.Point(120, 192)
        Me.txtErgZeitpunkt_d.MaxLength = 40
        Me.txtErgZeitpunkt_d.Name = "txtErgZeitpunkt_d"
        Me.txtErgZeitpunkt_d.Size = New System.Drawing.Size(80, 20)
        Me.txtErgZeitpunkt_d.TabIndex = 143
        Me.txtErgZeitpunkt_d.Text = ""
        Me.txtErgZeitpunkt_d.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 12)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "Zeitpunkt erreicht"
        Me.Label3.Visible = False
        '
        'txtZeitpunkt_d
        '
        Me.txtZeitpunkt_d.Location = New System.Drawing.Point(120, 112)
        Me.txtZeitpunkt_d.MaxLength = 40
        Me.txtZeitpunkt_d.Name = "txtZeitpunkt_d"
        Me.txtZeitpunkt_d.Size = New System.Drawing.Size(80, 20)
        Me.txtZeitpunkt_d.TabIndex = 146
        Me.txtZeitpunkt_d.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 12)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "Zeitpunkt"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(560, 200)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 149
        Me.btnAbbrechen.Text = "Abbrechen"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(472, 200)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.TabIndex = 148
        Me.btnSpeichern.Text = "Speichern"
        '
        'frmForecast
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 237)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.txtZeitpunkt_d)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtErgUmsatz)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtErgZeitpunkt_d)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUmsatz)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtBeschreibung)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboStat)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtProzent)
        Me.Controls.Add(Me.txtProjekt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmForecast"
        Me.Text = "Forecast"
        Me.ResumeLayout(False)

    End Sub
End Class
