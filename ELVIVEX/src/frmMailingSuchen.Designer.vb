<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailingSuchen
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.btnNeu = New System.Windows.Forms.Button()
        Me.btnSchließen = New System.Windows.Forms.Button()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grdMailing = New BriteVan.clsDatagrid()
        Me.txtMailing = New System.Windows.Forms.TextBox()
        Me.btnKopie = New System.Windows.Forms.Button()
        CType(Me.grdMailing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(864, 512)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 3
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(864, 480)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 2
        Me.btnNeu.Text = "New"
        '
        'btnSchließen
        '
        Me.btnSchließen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchließen.Location = New System.Drawing.Point(864, 624)
        Me.btnSchließen.Name = "btnSchließen"
        Me.btnSchließen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchließen.TabIndex = 5
        Me.btnSchließen.Text = "Close"
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(358, 16)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.TabIndex = 1
        Me.btnSuchen.Text = "Search"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(864, 576)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 4
        Me.btnLoeschen.Text = "Delete"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(24, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Mailing"
        '
        'grdMailing
        '
        Me.grdMailing.CaptionVisible = False
        Me.grdMailing.DataMember = ""
        Me.grdMailing.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdMailing.Location = New System.Drawing.Point(16, 48)
        Me.grdMailing.Name = "grdMailing"
        Me.grdMailing.ReadOnly = True
        Me.grdMailing.Size = New System.Drawing.Size(824, 600)
        Me.grdMailing.TabIndex = 14
        '
        'txtMailing
        '
        Me.txtMailing.Location = New System.Drawing.Point(136, 16)
        Me.txtMailing.MaxLength = 100
        Me.txtMailing.Name = "txtMailing"
        Me.txtMailing.Size = New System.Drawing.Size(200, 20)
        Me.txtMailing.TabIndex = 0
        Me.txtMailing.Text = ""
        '
        'btnKopie
        '
        Me.btnKopie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnKopie.Location = New System.Drawing.Point(864, 544)
        Me.btnKopie.Name = "btnKopie"
        Me.btnKopie.Size = New System.Drawing.Size(120, 23)
        Me.btnKopie.TabIndex = 17
        Me.btnKopie.Text = "Copy"
        '
        'frmMailingSuchen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnKopie)
        Me.Controls.Add(Me.txtMailing)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnSchließen)
        Me.Controls.Add(Me.btnSuchen)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grdMailing)
        Me.Name = "frmMailingSuchen"
        Me.Text = "Search mailing"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdMailing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents btnSchließen As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents grdMailing As BriteVan.clsDatagrid
    Friend WithEvents txtMailing As System.Windows.Forms.TextBox
    Friend WithEvents btnKopie As System.Windows.Forms.Button
#End Region
End Class
