<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceiven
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
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboPurch_n As BriteVan.clsComboBox
    Friend WithEvents btnReceive As System.Windows.Forms.Button
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInvoice_n As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtRec_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtRec_Rem As System.Windows.Forms.TextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents txtPurch_type As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoice_n As System.Windows.Forms.Label
    Friend WithEvents lblRec_d As System.Windows.Forms.Label
    Friend WithEvents btnMarkAll As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPurch_type = New System.Windows.Forms.TextBox
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.lblType = New System.Windows.Forms.Label
        Me.txtRec_d = New System.Windows.Forms.DateTimePicker
        Me.txtInvoice_n = New System.Windows.Forms.TextBox
        Me.lblInvoice_n = New System.Windows.Forms.Label
        Me.txtRec_Rem = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCurrency = New BriteVan.clsComboBox
        Me.txtExRate = New System.Windows.Forms.TextBox
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.cboPurch_n = New BriteVan.clsComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRec_d = New System.Windows.Forms.Label
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnReceive = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.btnMarkAll = New System.Windows.Forms.Button
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 168)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(880, 456)
        Me.grdListe.TabIndex = 14
        Me.grdListe.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPurch_type)
        Me.GroupBox1.Controls.Add(Me.cboType)
        Me.GroupBox1.Controls.Add(Me.lblType)
        Me.GroupBox1.Controls.Add(Me.txtRec_d)
        Me.GroupBox1.Controls.Add(Me.txtInvoice_n)
        Me.GroupBox1.Controls.Add(Me.lblInvoice_n)
        Me.GroupBox1.Controls.Add(Me.txtRec_Rem)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtContact)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboCurrency)
        Me.GroupBox1.Controls.Add(Me.txtExRate)
        Me.GroupBox1.Controls.Add(Me.lblCurrency)
        Me.GroupBox1.Controls.Add(Me.cboPurch_n)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblRec_d)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(880, 152)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Receive"
        '
        'txtPurch_type
        '
        Me.txtPurch_type.Location = New System.Drawing.Point(816, 24)
        Me.txtPurch_type.MaxLength = 20
        Me.txtPurch_type.Name = "txtPurch_type"
        Me.txtPurch_type.Size = New System.Drawing.Size(48, 20)
        Me.txtPurch_type.TabIndex = 18
        Me.txtPurch_type.TabStop = False
        Me.txtPurch_type.Text = ""
        Me.txtPurch_type.Visible = False
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Items.AddRange(New Object() {"Part", "XL", "Repair"})
        Me.cboType.Location = New System.Drawing.Point(112, 24)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(168, 21)
        Me.cboType.TabIndex = 2
        '
        'lblType
        '
        Me.lblType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblType.Location = New System.Drawing.Point(16, 24)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(80, 23)
        Me.lblType.TabIndex = 2
        Me.lblType.Text = "Type"
        '
        'txtRec_d
        '
        Me.txtRec_d.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtRec_d.Location = New System.Drawing.Point(400, 24)
        Me.txtRec_d.Name = "txtRec_d"
        Me.txtRec_d.Size = New System.Drawing.Size(168, 20)
        Me.txtRec_d.TabIndex = 3
        '
        'txtInvoice_n
        '
        Me.txtInvoice_n.Location = New System.Drawing.Point(400, 72)
        Me.txtInvoice_n.MaxLength = 20
        Me.txtInvoice_n.Name = "txtInvoice_n"
        Me.txtInvoice_n.Size = New System.Drawing.Size(168, 20)
        Me.txtInvoice_n.TabIndex = 8
        Me.txtInvoice_n.Text = ""
        '
        'lblInvoice_n
        '
        Me.lblInvoice_n.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblInvoice_n.Location = New System.Drawing.Point(304, 72)
        Me.lblInvoice_n.Name = "lblInvoice_n"
        Me.lblInvoice_n.Size = New System.Drawing.Size(80, 23)
        Me.lblInvoice_n.TabIndex = 14
        Me.lblInvoice_n.Text = "Invoice No"
        '
        'txtRec_Rem
        '
        Me.txtRec_Rem.Location = New System.Drawing.Point(112, 96)
        Me.txtRec_Rem.MaxLength = 250
        Me.txtRec_Rem.Multiline = True
        Me.txtRec_Rem.Name = "txtRec_Rem"
        Me.txtRec_Rem.Size = New System.Drawing.Size(760, 48)
        Me.txtRec_Rem.TabIndex = 9
        Me.txtRec_Rem.Text = ""
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Remark"
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(400, 48)
        Me.txtContact.MaxLength = 50
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(168, 20)
        Me.txtContact.TabIndex = 5
        Me.txtContact.Text = ""
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(304, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Contact"
        '
        'cboCurrency
        '
        Me.cboCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.DropDownWidth = 170
        Me.cboCurrency.Location = New System.Drawing.Point(112, 72)
        Me.cboCurrency.MaxDropDownItems = 20
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(56, 21)
        Me.cboCurrency.TabIndex = 6
        '
        'txtExRate
        '
        Me.txtExRate.Enabled = False
        Me.txtExRate.Location = New System.Drawing.Point(168, 72)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(112, 20)
        Me.txtExRate.TabIndex = 7
        Me.txtExRate.Text = ""
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(16, 72)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(56, 23)
        Me.lblCurrency.TabIndex = 6
        Me.lblCurrency.Text = "Currency"
        '
        'cboPurch_n
        '
        Me.cboPurch_n.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPurch_n.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPurch_n.DropDownWidth = 150
        Me.cboPurch_n.Location = New System.Drawing.Point(112, 48)
        Me.cboPurch_n.MaxDropDownItems = 20
        Me.cboPurch_n.Name = "cboPurch_n"
        Me.cboPurch_n.Size = New System.Drawing.Size(168, 21)
        Me.cboPurch_n.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Purch_n"
        '
        'lblRec_d
        '
        Me.lblRec_d.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRec_d.Location = New System.Drawing.Point(304, 24)
        Me.lblRec_d.Name = "lblRec_d"
        Me.lblRec_d.Size = New System.Drawing.Size(80, 23)
        Me.lblRec_d.TabIndex = 10
        Me.lblRec_d.Text = "Date"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(896, 600)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(88, 24)
        Me.btnBearbeiten.TabIndex = 11
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnReceive
        '
        Me.btnReceive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnReceive.Location = New System.Drawing.Point(896, 632)
        Me.btnReceive.Name = "btnReceive"
        Me.btnReceive.Size = New System.Drawing.Size(88, 24)
        Me.btnReceive.TabIndex = 13
        Me.btnReceive.Text = "Receive"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(800, 632)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(88, 24)
        Me.btnSchliessen.TabIndex = 12
        Me.btnSchliessen.Text = "Cancel"
        '
        'btnMarkAll
        '
        Me.btnMarkAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMarkAll.Location = New System.Drawing.Point(896, 552)
        Me.btnMarkAll.Name = "btnMarkAll"
        Me.btnMarkAll.Size = New System.Drawing.Size(88, 24)
        Me.btnMarkAll.TabIndex = 10
        Me.btnMarkAll.Text = "Mark All"
        '
        'frmReceiven
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnMarkAll)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnReceive)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmReceiven"
        Me.Text = "Receive"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
