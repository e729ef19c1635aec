<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOEMRepairList
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Do not modify the following lines of code. It is needed for the Windows Form Designer.
    'Do not modify it with the code editor.

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRef_n As System.Windows.Forms.TextBox
    Friend WithEvents lblMachine As System.Windows.Forms.Label
    Friend WithEvents txtDeli_n As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtItem_n As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.grdListe = New BriteVan.clsDatagrid(Me.components)
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.txtDeli_n = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.txtRef_n = New System.Windows.Forms.TextBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.btnClear = New System.Windows.Forms.Button
    Me.txtItem_n = New System.Windows.Forms.TextBox
    Me.btnSuchen = New System.Windows.Forms.Button
    Me.lblMachine = New System.Windows.Forms.Label
    Me.btnSchliessen = New System.Windows.Forms.Button
    Me.lblTreffer = New System.Windows.Forms.Label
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
    Me.grdListe.TabIndex = 12
    Me.grdListe.TabStop = False
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.txtDeli_n)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.txtRef_n)
    Me.GroupBox1.Controls.Add(Me.Label1)
    Me.GroupBox1.Controls.Add(Me.btnClear)
    Me.GroupBox1.Controls.Add(Me.txtItem_n)
    Me.GroupBox1.Controls.Add(Me.btnSuchen)
    Me.GroupBox1.Controls.Add(Me.lblMachine)
    Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
    Me.GroupBox1.TabIndex = 1
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Search"
    '
    'txtDeli_n
    '
    Me.txtDeli_n.Location = New System.Drawing.Point(120, 72)
    Me.txtDeli_n.MaxLength = 60
    Me.txtDeli_n.Name = "txtDeli_n"
    Me.txtDeli_n.Size = New System.Drawing.Size(168, 20)
    Me.txtDeli_n.TabIndex = 6
    Me.txtDeli_n.Text = ""
    '
    'Label3
    '
    Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label3.Location = New System.Drawing.Point(24, 72)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(80, 23)
    Me.Label3.TabIndex = 27
    Me.Label3.Text = "Deli No"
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
    Me.Label1.TabIndex = 21
    Me.Label1.Text = "Ref_n"
    '
    'btnClear
    '
    Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.btnClear.Location = New System.Drawing.Point(712, 48)
    Me.btnClear.Name = "btnClear"
    Me.btnClear.Size = New System.Drawing.Size(88, 23)
    Me.btnClear.TabIndex = 7
    Me.btnClear.Text = "Clear"
    '
    'txtItem_n
    '
    Me.txtItem_n.Location = New System.Drawing.Point(120, 48)
    Me.txtItem_n.MaxLength = 60
    Me.txtItem_n.Name = "txtItem_n"
    Me.txtItem_n.Size = New System.Drawing.Size(168, 20)
    Me.txtItem_n.TabIndex = 4
    Me.txtItem_n.Text = ""
    '
    'btnSuchen
    '
    Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.btnSuchen.Location = New System.Drawing.Point(712, 80)
    Me.btnSuchen.Name = "btnSuchen"
    Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
    Me.btnSuchen.TabIndex = 8
    Me.btnSuchen.Text = "Search"
    '
    'lblMachine
    '
    Me.lblMachine.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.lblMachine.Location = New System.Drawing.Point(24, 48)
    Me.lblMachine.Name = "lblMachine"
    Me.lblMachine.Size = New System.Drawing.Size(80, 23)
    Me.lblMachine.TabIndex = 19
    Me.lblMachine.Text = "Item_n"
    '
    'btnSchliessen
    '
    Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.btnSchliessen.Location = New System.Drawing.Point(832, 600)
    Me.btnSchliessen.Name = "btnSchliessen"
    Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
    Me.btnSchliessen.TabIndex = 11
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
    'frmOEMRepairList
    '
    Me.AutoScroll = True
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(960, 661)
    Me.Controls.Add(Me.lblTreffer)
    Me.Controls.Add(Me.btnSchliessen)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.grdListe)
    Me.Name = "frmOEMRepairList"
    Me.Text = "OEM Repair List"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
