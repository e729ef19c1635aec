<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlowMover
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkSlowmover = New System.Windows.Forms.CheckBox
        Me.cboWrhs = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBis_d = New System.Windows.Forms.DateTimePicker
        Me.txtVon_d = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSuchen = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.lblTreffer = New System.Windows.Forms.Label
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnSelNon = New System.Windows.Forms.Button
        Me.btnSelAll = New System.Windows.Forms.Button
        Me.optNull = New System.Windows.Forms.RadioButton
        Me.optPos = New System.Windows.Forms.RadioButton
        Me.optAll = New System.Windows.Forms.RadioButton
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 128)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(816, 496)
        Me.grdListe.TabIndex = 10
        Me.grdListe.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optAll)
        Me.GroupBox1.Controls.Add(Me.optPos)
        Me.GroupBox1.Controls.Add(Me.optNull)
        Me.GroupBox1.Controls.Add(Me.chkSlowmover)
        Me.GroupBox1.Controls.Add(Me.cboWrhs)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtBis_d)
        Me.GroupBox1.Controls.Add(Me.txtVon_d)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'chkSlowmover
        '
        Me.chkSlowmover.Checked = True
        Me.chkSlowmover.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSlowmover.Location = New System.Drawing.Point(256, 24)
        Me.chkSlowmover.Name = "chkSlowmover"
        Me.chkSlowmover.Size = New System.Drawing.Size(104, 24)
        Me.chkSlowmover.TabIndex = 145
        Me.chkSlowmover.Text = "SlowMover"
        Me.chkSlowmover.ThreeState = True
        '
        'cboWrhs
        '
        Me.cboWrhs.Location = New System.Drawing.Point(120, 72)
        Me.cboWrhs.Name = "cboWrhs"
        Me.cboWrhs.Size = New System.Drawing.Size(112, 21)
        Me.cboWrhs.TabIndex = 143
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(16, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "Warehouse"
        '
        'txtBis_d
        '
        Me.txtBis_d.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtBis_d.Location = New System.Drawing.Point(120, 48)
        Me.txtBis_d.Name = "txtBis_d"
        Me.txtBis_d.Size = New System.Drawing.Size(112, 20)
        Me.txtBis_d.TabIndex = 3
        '
        'txtVon_d
        '
        Me.txtVon_d.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtVon_d.Location = New System.Drawing.Point(120, 24)
        Me.txtVon_d.Name = "txtVon_d"
        Me.txtVon_d.Size = New System.Drawing.Size(112, 20)
        Me.txtVon_d.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "and"
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(720, 80)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
        Me.btnSuchen.TabIndex = 4
        Me.btnSuchen.Text = "Search"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Not moved between"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(832, 600)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 9
        Me.btnSchliessen.Text = "Close"
        '
        'lblTreffer
        '
        Me.lblTreffer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTreffer.Location = New System.Drawing.Point(8, 624)
        Me.lblTreffer.Name = "lblTreffer"
        Me.lblTreffer.Size = New System.Drawing.Size(176, 23)
        Me.lblTreffer.TabIndex = 20
        Me.lblTreffer.Text = "Hits"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(832, 568)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 8
        Me.btnBearbeiten.Text = "Bearbeiten"
        '
        'btnSelect
        '
        Me.btnSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelect.Location = New System.Drawing.Point(832, 128)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(120, 23)
        Me.btnSelect.TabIndex = 7
        Me.btnSelect.Text = "Change Slow Mover"
        '
        'btnSelNon
        '
        Me.btnSelNon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelNon.Location = New System.Drawing.Point(832, 192)
        Me.btnSelNon.Name = "btnSelNon"
        Me.btnSelNon.Size = New System.Drawing.Size(120, 24)
        Me.btnSelNon.TabIndex = 22
        Me.btnSelNon.Text = "Deselect all"
        '
        'btnSelAll
        '
        Me.btnSelAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelAll.Location = New System.Drawing.Point(832, 160)
        Me.btnSelAll.Name = "btnSelAll"
        Me.btnSelAll.Size = New System.Drawing.Size(120, 24)
        Me.btnSelAll.TabIndex = 21
        Me.btnSelAll.Text = "Select All"
        '
        'optNull
        '
        Me.optNull.AutoSize = True
        Me.optNull.Location = New System.Drawing.Point(366, 78)
        Me.optNull.Name = "optNull"
        Me.optNull.Size = New System.Drawing.Size(53, 17)
        Me.optNull.TabIndex = 146
        Me.optNull.Text = "Qty=0"
        Me.optNull.UseVisualStyleBackColor = True
        '
        'optPos
        '
        Me.optPos.AutoSize = True
        Me.optPos.Location = New System.Drawing.Point(439, 78)
        Me.optPos.Name = "optPos"
        Me.optPos.Size = New System.Drawing.Size(53, 17)
        Me.optPos.TabIndex = 147
        Me.optPos.Text = "Qty>0"
        Me.optPos.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(306, 78)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(36, 17)
        Me.optAll.TabIndex = 148
        Me.optAll.TabStop = True
        Me.optAll.Text = "All"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'frmSlowMover
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnSelNon)
        Me.Controls.Add(Me.btnSelAll)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmSlowMover"
        Me.Text = "SlowMover"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBis_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtVon_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents cboWrhs As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkSlowmover As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelNon As System.Windows.Forms.Button
    Friend WithEvents btnSelAll As System.Windows.Forms.Button
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents optPos As System.Windows.Forms.RadioButton
    Friend WithEvents optNull As System.Windows.Forms.RadioButton
    Friend WithEvents btnSelect As System.Windows.Forms.Button
End Class
