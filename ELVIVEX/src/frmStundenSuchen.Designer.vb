<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStundenSuchen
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

    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents grdStunden As BriteVan.clsDatagrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optProjekt As System.Windows.Forms.RadioButton
    Friend WithEvents optArbeit As System.Windows.Forms.RadioButton
    Friend WithEvents txtSumme As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBis As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtVon As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents optSpesen As System.Windows.Forms.RadioButton
    Friend WithEvents btnSpesenbericht As System.Windows.Forms.Button
    Friend WithEvents cboProj As System.Windows.Forms.ComboBox
    Friend WithEvents btnXlExport As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnNeu = New System.Windows.Forms.Button()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtBis = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtVon = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboProj = New System.Windows.Forms.ComboBox()
        Me.optSpesen = New System.Windows.Forms.RadioButton()
        Me.optArbeit = New System.Windows.Forms.RadioButton()
        Me.optProjekt = New System.Windows.Forms.RadioButton()
        Me.cboUser = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.grdStunden = New BriteVan.clsDatagrid(Me.components)
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.txtSumme = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSpesenbericht = New System.Windows.Forms.Button()
        Me.btnXlExport = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdStunden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(832, 488)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 14
        Me.btnNeu.Text = "New"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(832, 520)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 15
        Me.btnBearbeiten.Text = "Edit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBis)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtVon)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.cboUser)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 136)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'txtBis
        '
        Me.txtBis.Location = New System.Drawing.Point(224, 56)
        Me.txtBis.MaxLength = 10
        Me.txtBis.Name = "txtBis"
        Me.txtBis.Size = New System.Drawing.Size(72, 20)
        Me.txtBis.TabIndex = 4
        Me.txtBis.Text = ""
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(198, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 16)
        Me.Label6.TabIndex = 215
        Me.Label6.Text = "until"
        '
        'txtVon
        '
        Me.txtVon.Location = New System.Drawing.Point(120, 56)
        Me.txtVon.MaxLength = 10
        Me.txtVon.Name = "txtVon"
        Me.txtVon.Size = New System.Drawing.Size(72, 20)
        Me.txtVon.TabIndex = 3
        Me.txtVon.Text = ""
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(24, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 214
        Me.Label8.Text = "From"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboProj)
        Me.GroupBox2.Controls.Add(Me.optSpesen)
        Me.GroupBox2.Controls.Add(Me.optArbeit)
        Me.GroupBox2.Controls.Add(Me.optProjekt)
        Me.GroupBox2.Location = New System.Drawing.Point(312, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 112)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Show"
        '
        'cboProj
        '
        Me.cboProj.ItemHeight = 13
        Me.cboProj.Location = New System.Drawing.Point(136, 24)
        Me.cboProj.Name = "cboProj"
        Me.cboProj.Size = New System.Drawing.Size(176, 21)
        Me.cboProj.TabIndex = 9
        '
        'optSpesen
        '
        Me.optSpesen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.optSpesen.Location = New System.Drawing.Point(24, 40)
        Me.optSpesen.Name = "optSpesen"
        Me.optSpesen.TabIndex = 7
        Me.optSpesen.Text = "Expenses"
        Me.optSpesen.Visible = False
        '
        'optArbeit
        '
        Me.optArbeit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.optArbeit.Location = New System.Drawing.Point(24, 80)
        Me.optArbeit.Name = "optArbeit"
        Me.optArbeit.TabIndex = 8
        Me.optArbeit.Text = "Working time"
        Me.optArbeit.Visible = False
        '
        'optProjekt
        '
        Me.optProjekt.Checked = True
        Me.optProjekt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.optProjekt.Location = New System.Drawing.Point(24, 16)
        Me.optProjekt.Name = "optProjekt"
        Me.optProjekt.TabIndex = 6
        Me.optProjekt.TabStop = True
        Me.optProjekt.Text = "Project hours"
        '
        'cboUser
        '
        Me.cboUser.ItemHeight = 13
        Me.cboUser.Location = New System.Drawing.Point(120, 24)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(176, 21)
        Me.cboUser.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(24, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 21)
        Me.Label15.TabIndex = 153
        Me.Label15.Text = "User"
        '
        'btnClear
        '
        Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClear.Location = New System.Drawing.Point(712, 48)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(88, 23)
        Me.btnClear.TabIndex = 10
        Me.btnClear.Text = "Clear"
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(712, 80)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
        Me.btnSuchen.TabIndex = 11
        Me.btnSuchen.Text = "Search"
        '
        'grdStunden
        '
        Me.grdStunden.CaptionVisible = False
        Me.grdStunden.DataMember = ""
        Me.grdStunden.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdStunden.Location = New System.Drawing.Point(8, 142)
        Me.grdStunden.Name = "grdStunden"
        Me.grdStunden.ReadOnly = True
        Me.grdStunden.Size = New System.Drawing.Size(816, 496)
        Me.grdStunden.TabIndex = 18
        Me.grdStunden.TabStop = False
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(832, 616)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 17
        Me.btnSchliessen.Text = "Close"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(832, 584)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 16
        Me.btnLoeschen.Text = "Delete"
        '
        'txtSumme
        '
        Me.txtSumme.Enabled = False
        Me.txtSumme.Location = New System.Drawing.Point(64, 640)
        Me.txtSumme.MaxLength = 10
        Me.txtSumme.Name = "txtSumme"
        Me.txtSumme.Size = New System.Drawing.Size(104, 20)
        Me.txtSumme.TabIndex = 227
        Me.txtSumme.TabStop = False
        Me.txtSumme.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 640)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 228
        Me.Label1.Text = "Sum"
        '
        'btnSpesenbericht
        '
        Me.btnSpesenbericht.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpesenbericht.Location = New System.Drawing.Point(832, 176)
        Me.btnSpesenbericht.Name = "btnSpesenbericht"
        Me.btnSpesenbericht.Size = New System.Drawing.Size(120, 23)
        Me.btnSpesenbericht.TabIndex = 12
        Me.btnSpesenbericht.Text = "Expenses report"
        Me.btnSpesenbericht.Visible = False
        '
        'btnXlExport
        '
        Me.btnXlExport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnXlExport.Location = New System.Drawing.Point(832, 144)
        Me.btnXlExport.Name = "btnXlExport"
        Me.btnXlExport.Size = New System.Drawing.Size(120, 23)
        Me.btnXlExport.TabIndex = 13
        Me.btnXlExport.Text = " XL Export"
        '
        'btnCopy
        '
        Me.btnCopy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCopy.Location = New System.Drawing.Point(832, 552)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(120, 23)
        Me.btnCopy.TabIndex = 229
        Me.btnCopy.Text = "Copy"
        '
        'frmStundenSuchen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnXlExport)
        Me.Controls.Add(Me.btnSpesenbericht)
        Me.Controls.Add(Me.txtSumme)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdStunden)
        Me.Name = "frmStundenSuchen"
        Me.Text = "Search hours"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grdStunden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
