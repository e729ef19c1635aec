<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReplikation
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

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents btnRepl As System.Windows.Forms.Button
	Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPublisherDB As System.Windows.Forms.TextBox
    Friend WithEvents txtPublisher As System.Windows.Forms.TextBox
    Friend WithEvents txtDistributor As System.Windows.Forms.TextBox
    Friend WithEvents txtPublication As System.Windows.Forms.TextBox
    Friend WithEvents txtSubscriberDB As System.Windows.Forms.TextBox
    Friend WithEvents txtSubscriber As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents prgStatus As System.Windows.Forms.ProgressBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReplikation))
        Me.btnRepl = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.txtPublisherDB = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPublisher = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDistributor = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPublication = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSubscriberDB = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSubscriber = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.prgStatus = New System.Windows.Forms.ProgressBar
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnRepl
        '
        Me.btnRepl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRepl.Location = New System.Drawing.Point(232, 256)
        Me.btnRepl.Name = "btnRepl"
        Me.btnRepl.Size = New System.Drawing.Size(104, 32)
        Me.btnRepl.TabIndex = 0
        Me.btnRepl.Text = "Start"
        Me.btnRepl.Visible = False
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(232, 184)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(104, 32)
        Me.btnAbbrechen.TabIndex = 1
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtPublisherDB
        '
        Me.txtPublisherDB.Enabled = False
        Me.txtPublisherDB.Location = New System.Drawing.Point(120, 32)
        Me.txtPublisherDB.MaxLength = 60
        Me.txtPublisherDB.Name = "txtPublisherDB"
        Me.txtPublisherDB.Size = New System.Drawing.Size(216, 20)
        Me.txtPublisherDB.TabIndex = 72
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "Publisher database"
        '
        'txtPublisher
        '
        Me.txtPublisher.Enabled = False
        Me.txtPublisher.Location = New System.Drawing.Point(120, 8)
        Me.txtPublisher.MaxLength = 60
        Me.txtPublisher.Name = "txtPublisher"
        Me.txtPublisher.Size = New System.Drawing.Size(216, 20)
        Me.txtPublisher.TabIndex = 71
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Publisher"
        '
        'txtDistributor
        '
        Me.txtDistributor.Enabled = False
        Me.txtDistributor.Location = New System.Drawing.Point(120, 80)
        Me.txtDistributor.MaxLength = 60
        Me.txtDistributor.Name = "txtDistributor"
        Me.txtDistributor.Size = New System.Drawing.Size(216, 20)
        Me.txtDistributor.TabIndex = 76
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Distributor"
        '
        'txtPublication
        '
        Me.txtPublication.Enabled = False
        Me.txtPublication.Location = New System.Drawing.Point(120, 56)
        Me.txtPublication.MaxLength = 60
        Me.txtPublication.Name = "txtPublication"
        Me.txtPublication.Size = New System.Drawing.Size(216, 20)
        Me.txtPublication.TabIndex = 75
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Publication"
        '
        'txtSubscriberDB
        '
        Me.txtSubscriberDB.Location = New System.Drawing.Point(120, 144)
        Me.txtSubscriberDB.MaxLength = 60
        Me.txtSubscriberDB.Name = "txtSubscriberDB"
        Me.txtSubscriberDB.Size = New System.Drawing.Size(216, 20)
        Me.txtSubscriberDB.TabIndex = 80
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(8, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 16)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "Subscriber database"
        '
        'txtSubscriber
        '
        Me.txtSubscriber.Location = New System.Drawing.Point(120, 120)
        Me.txtSubscriber.MaxLength = 60
        Me.txtSubscriber.Name = "txtSubscriber"
        Me.txtSubscriber.Size = New System.Drawing.Size(216, 20)
        Me.txtSubscriber.TabIndex = 79
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Subscriber"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 256)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 40)
        Me.lblStatus.TabIndex = 86
        '
        'prgStatus
        '
        Me.prgStatus.Location = New System.Drawing.Point(8, 224)
        Me.prgStatus.Name = "prgStatus"
        Me.prgStatus.Size = New System.Drawing.Size(376, 24)
        Me.prgStatus.TabIndex = 85
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(120, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 32)
        Me.Button1.TabIndex = 87
        Me.Button1.Text = "Start"
        '
        'frmReplikation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(392, 309)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.prgStatus)
        Me.Controls.Add(Me.txtSubscriberDB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSubscriber)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtDistributor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPublication)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPublisherDB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPublisher)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnRepl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReplikation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Synchronisation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
