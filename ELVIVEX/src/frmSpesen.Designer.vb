<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpesen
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

    'Hinweis: Die Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.cboSpTy = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtBetrag = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBeschreibung = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.grpPKW = New System.Windows.Forms.GroupBox
        Me.txtkmSatz = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnÜbernehmen = New System.Windows.Forms.Button
        Me.txtKm = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtZiel = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAnkunft = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAbfahrt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtExtern = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnKop = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.grpPKW.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(192, 336)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(80, 23)
        Me.btnAbbrechen.TabIndex = 8
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(288, 336)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 7
        Me.btnSpeichern.Text = "Save"
        '
        'cboSpTy
        '
        Me.cboSpTy.ItemHeight = 13
        Me.cboSpTy.Location = New System.Drawing.Point(8, 32)
        Me.cboSpTy.Name = "cboSpTy"
        Me.cboSpTy.Size = New System.Drawing.Size(360, 21)
        Me.cboSpTy.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 248
        Me.Label12.Text = "Expenses for"
        '
        'txtBetrag
        '
        Me.txtBetrag.Location = New System.Drawing.Point(264, 88)
        Me.txtBetrag.MaxLength = 10
        Me.txtBetrag.Name = "txtBetrag"
        Me.txtBetrag.Size = New System.Drawing.Size(104, 20)
        Me.txtBetrag.TabIndex = 2
        Me.txtBetrag.Text = "0"
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(264, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 247
        Me.Label11.Text = "External (to customer)"
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Location = New System.Drawing.Point(8, 88)
        Me.txtBeschreibung.MaxLength = 100
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Size = New System.Drawing.Size(248, 20)
        Me.txtBeschreibung.TabIndex = 1
        Me.txtBeschreibung.Text = ""
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 16)
        Me.Label8.TabIndex = 245
        Me.Label8.Text = "Description"
        '
        'grpPKW
        '
        Me.grpPKW.Controls.Add(Me.txtkmSatz)
        Me.grpPKW.Controls.Add(Me.Label9)
        Me.grpPKW.Controls.Add(Me.btnÜbernehmen)
        Me.grpPKW.Controls.Add(Me.txtKm)
        Me.grpPKW.Controls.Add(Me.Label4)
        Me.grpPKW.Controls.Add(Me.txtZiel)
        Me.grpPKW.Controls.Add(Me.Label3)
        Me.grpPKW.Controls.Add(Me.txtAnkunft)
        Me.grpPKW.Controls.Add(Me.Label2)
        Me.grpPKW.Controls.Add(Me.txtAbfahrt)
        Me.grpPKW.Controls.Add(Me.Label1)
        Me.grpPKW.Location = New System.Drawing.Point(8, 160)
        Me.grpPKW.Name = "grpPKW"
        Me.grpPKW.Size = New System.Drawing.Size(360, 160)
        Me.grpPKW.TabIndex = 250
        Me.grpPKW.TabStop = False
        Me.grpPKW.Text = "Car"
        '
        'txtkmSatz
        '
        Me.txtkmSatz.Enabled = False
        Me.txtkmSatz.Location = New System.Drawing.Point(232, 96)
        Me.txtkmSatz.MaxLength = 10
        Me.txtkmSatz.Name = "txtkmSatz"
        Me.txtkmSatz.Size = New System.Drawing.Size(48, 20)
        Me.txtkmSatz.TabIndex = 256
        Me.txtkmSatz.Text = ""
        '
        'Label9
        '
        Me.Label9.Enabled = False
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(168, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 257
        Me.Label9.Text = " Euro/km"
        '
        'btnÜbernehmen
        '
        Me.btnÜbernehmen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnÜbernehmen.Location = New System.Drawing.Point(88, 128)
        Me.btnÜbernehmen.Name = "btnÜbernehmen"
        Me.btnÜbernehmen.Size = New System.Drawing.Size(80, 23)
        Me.btnÜbernehmen.TabIndex = 4
        Me.btnÜbernehmen.Text = "Übernehmen"
        '
        'txtKm
        '
        Me.txtKm.Location = New System.Drawing.Point(88, 96)
        Me.txtKm.MaxLength = 10
        Me.txtKm.Name = "txtKm"
        Me.txtKm.Size = New System.Drawing.Size(72, 20)
        Me.txtKm.TabIndex = 3
        Me.txtKm.Text = ""
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 255
        Me.Label4.Text = "km"
        '
        'txtZiel
        '
        Me.txtZiel.Location = New System.Drawing.Point(88, 72)
        Me.txtZiel.MaxLength = 20
        Me.txtZiel.Name = "txtZiel"
        Me.txtZiel.Size = New System.Drawing.Size(192, 20)
        Me.txtZiel.TabIndex = 2
        Me.txtZiel.Text = ""
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 253
        Me.Label3.Text = "Return point"
        '
        'txtAnkunft
        '
        Me.txtAnkunft.Location = New System.Drawing.Point(88, 48)
        Me.txtAnkunft.MaxLength = 20
        Me.txtAnkunft.Name = "txtAnkunft"
        Me.txtAnkunft.Size = New System.Drawing.Size(192, 20)
        Me.txtAnkunft.TabIndex = 1
        Me.txtAnkunft.Text = ""
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 251
        Me.Label2.Text = "Cust address"
        '
        'txtAbfahrt
        '
        Me.txtAbfahrt.Location = New System.Drawing.Point(88, 24)
        Me.txtAbfahrt.MaxLength = 20
        Me.txtAbfahrt.Name = "txtAbfahrt"
        Me.txtAbfahrt.Size = New System.Drawing.Size(192, 20)
        Me.txtAbfahrt.TabIndex = 0
        Me.txtAbfahrt.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 249
        Me.Label1.Text = "Starting point"
        '
        'txtExtern
        '
        Me.txtExtern.Location = New System.Drawing.Point(264, 128)
        Me.txtExtern.MaxLength = 10
        Me.txtExtern.Name = "txtExtern"
        Me.txtExtern.Size = New System.Drawing.Size(104, 20)
        Me.txtExtern.TabIndex = 4
        Me.txtExtern.Text = "0"
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(264, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 254
        Me.Label6.Text = "Internal (to employee)"
        '
        'btnKop
        '
        Me.btnKop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnKop.Location = New System.Drawing.Point(372, 107)
        Me.btnKop.Name = "btnKop"
        Me.btnKop.Size = New System.Drawing.Size(24, 24)
        Me.btnKop.TabIndex = 3
        Me.btnKop.Text = "V"
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(368, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 256
        Me.Label5.Text = "in €"
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(368, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 257
        Me.Label7.Text = "in €"
        '
        'frmSpesen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 373)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnKop)
        Me.Controls.Add(Me.txtExtern)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.grpPKW)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.cboSpTy)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtBetrag)
        Me.Controls.Add(Me.txtBeschreibung)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmSpesen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Expenses"
        Me.grpPKW.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAbfahrt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents cboSpTy As System.Windows.Forms.ComboBox
    Friend WithEvents txtBetrag As System.Windows.Forms.TextBox
    Friend WithEvents grpPKW As System.Windows.Forms.GroupBox
    Friend WithEvents txtZiel As System.Windows.Forms.TextBox
    Friend WithEvents txtAnkunft As System.Windows.Forms.TextBox
    Friend WithEvents txtKm As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnÜbernehmen As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtExtern As System.Windows.Forms.TextBox
    Friend WithEvents btnKop As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtkmSatz As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
