Option Strict Off
Option Explicit On
Partial Public Class frmCustomsTarif
	Inherits System.Windows.Forms.Form

	'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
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

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	Friend WithEvents lblCusttarif_n As System.Windows.Forms.Label
	Friend WithEvents lblDescDE As System.Windows.Forms.Label
	Friend WithEvents lblDescEN As System.Windows.Forms.Label
	Friend WithEvents lblZollBeschreibung As System.Windows.Forms.Label
	Friend WithEvents lblCategory As System.Windows.Forms.Label
	Friend WithEvents txtCusttarif_n As System.Windows.Forms.TextBox
	Friend WithEvents txtDescDE As System.Windows.Forms.TextBox
	Friend WithEvents txtDescEN As System.Windows.Forms.TextBox
	Friend WithEvents txtZollBeschreibung As System.Windows.Forms.TextBox
	Friend WithEvents txtCategory As System.Windows.Forms.TextBox
	Friend WithEvents btnSpeichern As System.Windows.Forms.Button
	Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblCusttarif_n = New System.Windows.Forms.Label
        Me.lblDescDE = New System.Windows.Forms.Label
        Me.lblDescEN = New System.Windows.Forms.Label
        Me.lblZollBeschreibung = New System.Windows.Forms.Label
        Me.lblCategory = New System.Windows.Forms.Label
        Me.txtCusttarif_n = New System.Windows.Forms.TextBox
        Me.txtDescDE = New System.Windows.Forms.TextBox
        Me.txtDescEN = New System.Windows.Forms.TextBox
        Me.txtZollBeschreibung = New System.Windows.Forms.TextBox
        Me.txtCategory = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCusttarif_n
        '
        Me.lblCusttarif_n.Location = New System.Drawing.Point(8, 24)
        Me.lblCusttarif_n.Name = "lblCusttarif_n"
        Me.lblCusttarif_n.TabIndex = 4
        Me.lblCusttarif_n.Text = "Custtarif_n"
        '
        'lblDescDE
        '
        Me.lblDescDE.Location = New System.Drawing.Point(8, 48)
        Me.lblDescDE.Name = "lblDescDE"
        Me.lblDescDE.TabIndex = 6
        Me.lblDescDE.Text = "DescDE"
        '
        'lblDescEN
        '
        Me.lblDescEN.Location = New System.Drawing.Point(8, 72)
        Me.lblDescEN.Name = "lblDescEN"
        Me.lblDescEN.TabIndex = 8
        Me.lblDescEN.Text = "DescEN"
        '
        'lblZollBeschreibung
        '
        Me.lblZollBeschreibung.Location = New System.Drawing.Point(8, 96)
        Me.lblZollBeschreibung.Name = "lblZollBeschreibung"
        Me.lblZollBeschreibung.TabIndex = 10
        Me.lblZollBeschreibung.Text = "ZollBeschreibung"
        '
        'lblCategory
        '
        Me.lblCategory.Location = New System.Drawing.Point(8, 120)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.TabIndex = 12
        Me.lblCategory.Text = "Category"
        '
        'txtCusttarif_n
        '
        Me.txtCusttarif_n.Location = New System.Drawing.Point(112, 24)
        Me.txtCusttarif_n.MaxLength = 20
        Me.txtCusttarif_n.Name = "txtCusttarif_n"
        Me.txtCusttarif_n.Size = New System.Drawing.Size(132, 20)
        Me.txtCusttarif_n.TabIndex = 5
        Me.txtCusttarif_n.Text = ""
        '
        'txtDescDE
        '
        Me.txtDescDE.Location = New System.Drawing.Point(112, 48)
        Me.txtDescDE.MaxLength = 50
        Me.txtDescDE.Name = "txtDescDE"
        Me.txtDescDE.Size = New System.Drawing.Size(324, 20)
        Me.txtDescDE.TabIndex = 7
        Me.txtDescDE.Text = ""
        '
        'txtDescEN
        '
        Me.txtDescEN.Location = New System.Drawing.Point(112, 72)
        Me.txtDescEN.MaxLength = 50
        Me.txtDescEN.Name = "txtDescEN"
        Me.txtDescEN.Size = New System.Drawing.Size(324, 20)
        Me.txtDescEN.TabIndex = 9
        Me.txtDescEN.Text = ""
        '
        'txtZollBeschreibung
        '
        Me.txtZollBeschreibung.Location = New System.Drawing.Point(112, 96)
        Me.txtZollBeschreibung.MaxLength = 250
        Me.txtZollBeschreibung.Name = "txtZollBeschreibung"
        Me.txtZollBeschreibung.Size = New System.Drawing.Size(324, 20)
        Me.txtZollBeschreibung.TabIndex = 11
        Me.txtZollBeschreibung.Text = ""
        '
        'txtCategory
        '
        Me.txtCategory.Location = New System.Drawing.Point(112, 120)
        Me.txtCategory.MaxLength = 50
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Size = New System.Drawing.Size(132, 20)
        Me.txtCategory.TabIndex = 13
        Me.txtCategory.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(352, 152)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 103
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(272, 152)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 104
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmCustomsTarif
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 190)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblCusttarif_n)
        Me.Controls.Add(Me.txtCusttarif_n)
        Me.Controls.Add(Me.lblDescDE)
        Me.Controls.Add(Me.txtDescDE)
        Me.Controls.Add(Me.lblDescEN)
        Me.Controls.Add(Me.txtDescEN)
        Me.Controls.Add(Me.lblZollBeschreibung)
        Me.Controls.Add(Me.txtZollBeschreibung)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.txtCategory)
        Me.Name = "frmCustomsTarif"
        Me.Text = "Custom Tarif"
        Me.ResumeLayout(False)

    End Sub
End Class
