<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderSuchen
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMachine As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents lblSO As System.Windows.Forms.Label
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents cboOrder_type As BriteVan.clsComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents chkOpen As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearchCopy As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkOpen = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboOrder_type = New BriteVan.clsComboBox
        Me.txtProblem = New System.Windows.Forms.TextBox
        Me.lblSO = New System.Windows.Forms.Label
        Me.txtOrder_n = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtMachine = New System.Windows.Forms.TextBox
        Me.btnSuchen = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSearchCopy = New System.Windows.Forms.Button
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.lblTreffer = New System.Windows.Forms.Label
        Me.btnNeu = New System.Windows.Forms.Button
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
        Me.grdListe.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkOpen)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboOrder_type)
        Me.GroupBox1.Controls.Add(Me.txtProblem)
        Me.GroupBox1.Controls.Add(Me.lblSO)
        Me.GroupBox1.Controls.Add(Me.txtOrder_n)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.txtMachine)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnSearchCopy)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'chkOpen
        '
        Me.chkOpen.Checked = True
        Me.chkOpen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpen.Location = New System.Drawing.Point(304, 48)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(136, 16)
        Me.chkOpen.TabIndex = 6
        Me.chkOpen.Text = "Open Orders only"
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(304, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "Type"
        '
        'cboOrder_type
        '
        Me.cboOrder_type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOrder_type.DropDownWidth = 150
        Me.cboOrder_type.Location = New System.Drawing.Point(408, 24)
        Me.cboOrder_type.MaxDropDownItems = 20
        Me.cboOrder_type.Name = "cboOrder_type"
        Me.cboOrder_type.Size = New System.Drawing.Size(48, 21)
        Me.cboOrder_type.TabIndex = 3
        '
        'txtProblem
        '
        Me.txtProblem.Location = New System.Drawing.Point(120, 72)
        Me.txtProblem.MaxLength = 60
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.Size = New System.Drawing.Size(168, 20)
        Me.txtProblem.TabIndex = 5
        Me.txtProblem.Text = ""
        '
        'lblSO
        '
        Me.lblSO.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSO.Location = New System.Drawing.Point(24, 72)
        Me.lblSO.Name = "lblSO"
        Me.lblSO.Size = New System.Drawing.Size(80, 23)
        Me.lblSO.TabIndex = 23
        Me.lblSO.Text = "Internal Note"
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Location = New System.Drawing.Point(120, 24)
        Me.txtOrder_n.MaxLength = 60
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(168, 20)
        Me.txtOrder_n.TabIndex = 2
        Me.txtOrder_n.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Order_n"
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
        'txtMachine
        '
        Me.txtMachine.Location = New System.Drawing.Point(120, 48)
        Me.txtMachine.MaxLength = 60
        Me.txtMachine.Name = "txtMachine"
        Me.txtMachine.Size = New System.Drawing.Size(168, 20)
        Me.txtMachine.TabIndex = 4
        Me.txtMachine.Text = ""
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(712, 80)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
        Me.btnSuchen.TabIndex = 9
        Me.btnSuchen.Text = "Search"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Machine"
        '
        'btnSearchCopy
        '
        Me.btnSearchCopy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSearchCopy.Location = New System.Drawing.Point(544, 80)
        Me.btnSearchCopy.Name = "btnSearchCopy"
        Me.btnSearchCopy.Size = New System.Drawing.Size(120, 23)
        Me.btnSearchCopy.TabIndex = 8
        Me.btnSearchCopy.Text = "Search Copied Open"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(832, 536)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 11
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(832, 568)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 12
        Me.btnLoeschen.Text = "Delete"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(832, 600)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 13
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
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(832, 504)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 10
        Me.btnNeu.Text = "New"
        '
        'frmOrderSuchen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmOrderSuchen"
        Me.Text = "Search Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
