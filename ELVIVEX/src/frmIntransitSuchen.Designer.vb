<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntransitSuchen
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRef_n As System.Windows.Forms.TextBox
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents chkOpenIntra As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkOpenIntra = New System.Windows.Forms.CheckBox()
        Me.txtRef_n = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.lblTreffer = New System.Windows.Forms.Label()
        Me.btnNeu = New System.Windows.Forms.Button()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 80)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(880, 544)
        Me.grdListe.TabIndex = 10
        Me.grdListe.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkOpenIntra)
        Me.GroupBox1.Controls.Add(Me.txtRef_n)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(880, 64)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'chkOpenIntra
        '
        Me.chkOpenIntra.Checked = True
        Me.chkOpenIntra.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpenIntra.Location = New System.Drawing.Point(504, 24)
        Me.chkOpenIntra.Name = "chkOpenIntra"
        Me.chkOpenIntra.Size = New System.Drawing.Size(136, 16)
        Me.chkOpenIntra.TabIndex = 3
        Me.chkOpenIntra.TabStop = False
        Me.chkOpenIntra.Text = "Open intransits only"
        '
        'txtRef_n
        '
        Me.txtRef_n.Location = New System.Drawing.Point(120, 24)
        Me.txtRef_n.MaxLength = 60
        Me.txtRef_n.Name = "txtRef_n"
        Me.txtRef_n.Size = New System.Drawing.Size(168, 20)
        Me.txtRef_n.TabIndex = 2
        Me.txtRef_n.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Intra No."
        '
        'btnClear
        '
        Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClear.Location = New System.Drawing.Point(680, 24)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(88, 24)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "Clear"
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(776, 24)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 24)
        Me.btnSuchen.TabIndex = 5
        Me.btnSuchen.Text = "Search"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(896, 568)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(88, 24)
        Me.btnBearbeiten.TabIndex = 7
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(896, 600)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(88, 24)
        Me.btnLoeschen.TabIndex = 8
        Me.btnLoeschen.Text = "Delete"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(896, 632)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(88, 24)
        Me.btnSchliessen.TabIndex = 9
        Me.btnSchliessen.Text = "Close"
        '
        'lblTreffer
        '
        Me.lblTreffer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTreffer.Location = New System.Drawing.Point(8, 632)
        Me.lblTreffer.Name = "lblTreffer"
        Me.lblTreffer.Size = New System.Drawing.Size(176, 23)
        Me.lblTreffer.TabIndex = 20
        Me.lblTreffer.Text = "Hits"
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(896, 536)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(88, 24)
        Me.btnNeu.TabIndex = 6
        Me.btnNeu.Text = "New"
        '
        'frmIntransitSuchen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmIntransitSuchen"
        Me.Text = "Search Intransit"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
