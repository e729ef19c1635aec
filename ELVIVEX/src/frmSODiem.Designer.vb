Partial Class frmSODiem
    Inherits System.Windows.Forms.Form

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDay_d As System.Windows.Forms.Label
	Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents lblNights As System.Windows.Forms.Label
	Friend WithEvents txtDay_d As System.Windows.Forms.TextBox
	Friend WithEvents txtDescription As System.Windows.Forms.TextBox
	Friend WithEvents txtNights As System.Windows.Forms.TextBox
	Friend WithEvents btnSpeichern As System.Windows.Forms.Button
	Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.lblDay_d = New System.Windows.Forms.Label()
		Me.lblDescription = New System.Windows.Forms.Label()
		Me.lblNights = New System.Windows.Forms.Label()
		Me.txtDay_d = New System.Windows.Forms.TextBox()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.txtNights = New System.Windows.Forms.TextBox()
		Me.btnSpeichern = New System.Windows.Forms.Button()
		Me.btnAbbrechen = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		' 
		' lblDay_d
		' 
		Me.lblDay_d.Location = New System.Drawing.Point(8, 8)
		Me.lblDay_d.Name = "lblDay_d"
		Me.lblDay_d.TabIndex = 6
		Me.lblDay_d.Text = "Arrival"
		' 
		' lblDescription
		' 
		Me.lblDescription.Location = New System.Drawing.Point(8, 32)
		Me.lblDescription.Name = "lblDescription"
		Me.lblDescription.TabIndex = 8
		Me.lblDescription.Text = "Description"
		' 
		' lblNights
		' 
		Me.lblNights.Location = New System.Drawing.Point(8, 56)
		Me.lblNights.Name = "lblNights"
		Me.lblNights.TabIndex = 10
		Me.lblNights.Text = "Nights"
		' 
		' txtDay_d
		' 
		Me.txtDay_d.Location = New System.Drawing.Point(108, 8)
		Me.txtDay_d.Name = "txtDay_d"
		Me.txtDay_d.Size = New System.Drawing.Size(148, 20)
		Me.txtDay_d.TabIndex = 1
		Me.txtDay_d.Text = ""
		' 
		' txtDescription
		' 
		Me.txtDescription.Location = New System.Drawing.Point(108, 32)
		Me.txtDescription.MaxLength = 50
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(148, 20)
		Me.txtDescription.TabIndex = 2
		Me.txtDescription.Text = ""
		' 
		' txtNights
		' 
		Me.txtNights.Location = New System.Drawing.Point(108, 56)
		Me.txtNights.Name = "txtNights"
		Me.txtNights.Size = New System.Drawing.Size(148, 20)
		Me.txtNights.TabIndex = 3
		Me.txtNights.Text = ""
		' 
		' btnSpeichern
		' 
		Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnSpeichern.Location = New System.Drawing.Point(176, 96)
		Me.btnSpeichern.Name = "btnSpeichern"
		Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
		Me.btnSpeichern.TabIndex = 5
		Me.btnSpeichern.Text = "Save"
		' 
		' btnAbbrechen
		' 
		Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnAbbrechen.Location = New System.Drawing.Point(96, 96)
		Me.btnAbbrechen.Name = "btnAbbrechen"
		Me.btnAbbrechen.TabIndex = 4
		Me.btnAbbrechen.Text = "Cancel"
		' 
		' frmSODiem
		' 
		Me.AutoScroll = True
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(304, 149)
		Me.Controls.Add(Me.btnSpeichern)
		Me.Controls.Add(Me.btnAbbrechen)
		Me.Controls.Add(Me.lblDay_d)
		Me.Controls.Add(Me.txtDay_d)
		Me.Controls.Add(Me.lblDescription)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.lblNights)
		Me.Controls.Add(Me.txtNights)
		Me.Name = "frmSODiem"
		Me.ShowInTaskbar = False
		Me.Text = "Per Diem"
		Me.ResumeLayout(False)

	End Sub

End Class
