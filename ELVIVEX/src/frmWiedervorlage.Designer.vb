Partial Class frmWiedervorlage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnSchließen As System.Windows.Forms.Button
    Friend WithEvents btnErledigt As System.Windows.Forms.Button
    Friend WithEvents grdNotiz As BriteVan.clsDatagrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAktualisieren As System.Windows.Forms.Button
    Friend WithEvents txtDatum As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExportOutlook As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWiedervorlage))
        Me.grdNotiz = New BriteVan.clsDatagrid
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnSchließen = New System.Windows.Forms.Button
        Me.btnErledigt = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAktualisieren = New System.Windows.Forms.Button
        Me.txtDatum = New System.Windows.Forms.TextBox
        Me.btnExportOutlook = New System.Windows.Forms.Button
        CType(Me.grdNotiz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdNotiz
        '
        Me.grdNotiz.CaptionVisible = False
        Me.grdNotiz.DataMember = ""
        Me.grdNotiz.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdNotiz.Location = New System.Drawing.Point(0, 0)
        Me.grdNotiz.Name = "grdNotiz"
        Me.grdNotiz.ReadOnly = True
        Me.grdNotiz.Size = New System.Drawing.Size(792, 656)
        Me.grdNotiz.TabIndex = 4
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(856, 512)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 0
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnSchließen
        '
        Me.btnSchließen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchließen.Location = New System.Drawing.Point(856, 624)
        Me.btnSchließen.Name = "btnSchließen"
        Me.btnSchließen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchließen.TabIndex = 2
        Me.btnSchließen.Text = "Close"
        '
        'btnErledigt
        '
        Me.btnErledigt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnErledigt.Location = New System.Drawing.Point(856, 544)
        Me.btnErledigt.Name = "btnErledigt"
        Me.btnErledigt.Size = New System.Drawing.Size(120, 23)
        Me.btnErledigt.TabIndex = 1
        Me.btnErledigt.Text = "Settled"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboUser)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnAktualisieren)
        Me.GroupBox1.Controls.Add(Me.txtDatum)
        Me.GroupBox1.Location = New System.Drawing.Point(816, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 168)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Reminder for"
        '
        'cboUser
        '
        Me.cboUser.ItemHeight = 13
        Me.cboUser.Location = New System.Drawing.Point(16, 48)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(128, 21)
        Me.cboUser.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "User"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Reminder date"
        '
        'btnAktualisieren
        '
        Me.btnAktualisieren.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAktualisieren.Location = New System.Drawing.Point(16, 128)
        Me.btnAktualisieren.Name = "btnAktualisieren"
        Me.btnAktualisieren.Size = New System.Drawing.Size(120, 23)
        Me.btnAktualisieren.TabIndex = 1
        Me.btnAktualisieren.Text = "Refresh"
        '
        'txtDatum
        '
        Me.txtDatum.Location = New System.Drawing.Point(16, 96)
        Me.txtDatum.MaxLength = 10
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(128, 20)
        Me.txtDatum.TabIndex = 0
        Me.txtDatum.Text = ""
        '
        'btnExportOutlook
        '
        Me.btnExportOutlook.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExportOutlook.Location = New System.Drawing.Point(856, 592)
        Me.btnExportOutlook.Name = "btnExportOutlook"
        Me.btnExportOutlook.Size = New System.Drawing.Size(120, 23)
        Me.btnExportOutlook.TabIndex = 5
        Me.btnExportOutlook.Text = "Export Outlook"
        '
        'frmWiedervorlage
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnExportOutlook)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnSchließen)
        Me.Controls.Add(Me.btnErledigt)
        Me.Controls.Add(Me.grdNotiz)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWiedervorlage"
        Me.Text = "Hold-file"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdNotiz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
