<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmReceiveNote
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblRec_n As System.Windows.Forms.Label
    Friend WithEvents lblPurch_n As System.Windows.Forms.Label
    Friend WithEvents lblInvoice_n As System.Windows.Forms.Label
    Friend WithEvents lblRec_d As System.Windows.Forms.Label
    Friend WithEvents lblRec_Rem As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents txtRec_n As System.Windows.Forms.TextBox
    Friend WithEvents txtPurch_n As System.Windows.Forms.TextBox
    Friend WithEvents txtPurch_type As System.Windows.Forms.TextBox
    Friend WithEvents txtInvoice_n As System.Windows.Forms.TextBox
    Friend WithEvents txtRec_d As System.Windows.Forms.TextBox
    Friend WithEvents txtRec_Rem As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAWB_n As System.Windows.Forms.TextBox
    Friend WithEvents btnRecNote As System.Windows.Forms.Button

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblRec_n = New System.Windows.Forms.Label
        Me.lblPurch_n = New System.Windows.Forms.Label
        Me.lblInvoice_n = New System.Windows.Forms.Label
        Me.lblRec_d = New System.Windows.Forms.Label
        Me.lblRec_Rem = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.txtRec_n = New System.Windows.Forms.TextBox
        Me.txtPurch_n = New System.Windows.Forms.TextBox
        Me.txtPurch_type = New System.Windows.Forms.TextBox
        Me.txtInvoice_n = New System.Windows.Forms.TextBox
        Me.txtRec_d = New System.Windows.Forms.TextBox
        Me.txtRec_Rem = New System.Windows.Forms.TextBox
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.cboCurrency = New BriteVan.clsComboBox
        Me.txtExRate = New System.Windows.Forms.TextBox
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.lblExRate = New System.Windows.Forms.Label
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAWB_n = New System.Windows.Forms.TextBox
        Me.btnRecNote = New System.Windows.Forms.Button
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRec_n
        '
        Me.lblRec_n.Location = New System.Drawing.Point(8, 8)
        Me.lblRec_n.Name = "lblRec_n"
        Me.lblRec_n.TabIndex = 6
        Me.lblRec_n.Text = "Rec_n"
        '
        'lblPurch_n
        '
        Me.lblPurch_n.Location = New System.Drawing.Point(8, 32)
        Me.lblPurch_n.Name = "lblPurch_n"
        Me.lblPurch_n.TabIndex = 8
        Me.lblPurch_n.Text = "Purch_n"
        '
        'lblInvoice_n
        '
        Me.lblInvoice_n.Location = New System.Drawing.Point(280, 8)
        Me.lblInvoice_n.Name = "lblInvoice_n"
        Me.lblInvoice_n.TabIndex = 12
        Me.lblInvoice_n.Text = "Invoice_n"
        '
        'lblRec_d
        '
        Me.lblRec_d.Location = New System.Drawing.Point(280, 32)
        Me.lblRec_d.Name = "lblRec_d"
        Me.lblRec_d.TabIndex = 14
        Me.lblRec_d.Text = "Rec_d"
        '
        'lblRec_Rem
        '
        Me.lblRec_Rem.Location = New System.Drawing.Point(8, 104)
        Me.lblRec_Rem.Name = "lblRec_Rem"
        Me.lblRec_Rem.TabIndex = 20
        Me.lblRec_Rem.Text = "Rec_Rem"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(520, 8)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.TabIndex = 22
        Me.lblContact.Text = "Contact"
        '
        'txtRec_n
        '
        Me.txtRec_n.Location = New System.Drawing.Point(112, 8)
        Me.txtRec_n.Name = "txtRec_n"
        Me.txtRec_n.Size = New System.Drawing.Size(152, 20)
        Me.txtRec_n.TabIndex = 1
        Me.txtRec_n.Text = ""
        '
        'txtPurch_n
        '
        Me.txtPurch_n.Location = New System.Drawing.Point(152, 32)
        Me.txtPurch_n.MaxLength = 15
        Me.txtPurch_n.Name = "txtPurch_n"
        Me.txtPurch_n.Size = New System.Drawing.Size(112, 20)
        Me.txtPurch_n.TabIndex = 5
        Me.txtPurch_n.Text = ""
        '
        'txtPurch_type
        '
        Me.txtPurch_type.Location = New System.Drawing.Point(112, 32)
        Me.txtPurch_type.MaxLength = 3
        Me.txtPurch_type.Name = "txtPurch_type"
        Me.txtPurch_type.Size = New System.Drawing.Size(40, 20)
        Me.txtPurch_type.TabIndex = 4
        Me.txtPurch_type.Text = ""
        '
        'txtInvoice_n
        '
        Me.txtInvoice_n.Location = New System.Drawing.Point(384, 8)
        Me.txtInvoice_n.MaxLength = 20
        Me.txtInvoice_n.Name = "txtInvoice_n"
        Me.txtInvoice_n.TabIndex = 2
        Me.txtInvoice_n.Text = ""
        '
        'txtRec_d
        '
        Me.txtRec_d.Location = New System.Drawing.Point(384, 32)
        Me.txtRec_d.Name = "txtRec_d"
        Me.txtRec_d.TabIndex = 6
        Me.txtRec_d.Text = ""
        '
        'txtRec_Rem
        '
        Me.txtRec_Rem.Location = New System.Drawing.Point(112, 104)
        Me.txtRec_Rem.MaxLength = 250
        Me.txtRec_Rem.Multiline = True
        Me.txtRec_Rem.Name = "txtRec_Rem"
        Me.txtRec_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRec_Rem.Size = New System.Drawing.Size(720, 56)
        Me.txtRec_Rem.TabIndex = 10
        Me.txtRec_Rem.Text = ""
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(624, 8)
        Me.txtContact.MaxLength = 50
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(120, 20)
        Me.txtContact.TabIndex = 3
        Me.txtContact.Text = ""
        '
        'cboCurrency
        '
        Me.cboCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCurrency.DropDownWidth = 150
        Me.cboCurrency.Location = New System.Drawing.Point(112, 56)
        Me.cboCurrency.MaxDropDownItems = 20
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(152, 21)
        Me.cboCurrency.TabIndex = 8
        '
        'txtExRate
        '
        Me.txtExRate.Enabled = False
        Me.txtExRate.Location = New System.Drawing.Point(112, 80)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(152, 20)
        Me.txtExRate.TabIndex = 9
        Me.txtExRate.Text = ""
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(8, 56)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(56, 23)
        Me.lblCurrency.TabIndex = 136
        Me.lblCurrency.Text = "Currency"
        '
        'lblExRate
        '
        Me.lblExRate.Location = New System.Drawing.Point(8, 80)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Size = New System.Drawing.Size(56, 23)
        Me.lblExRate.TabIndex = 137
        Me.lblExRate.Text = "ExRate"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(14, 186)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(968, 438)
        Me.grdListe.TabIndex = 13
        Me.grdListe.TabStop = False
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(824, 632)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 12
        Me.btnAbbrechen.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(520, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 143
        Me.Label1.Text = "AWB"
        '
        'txtAWB_n
        '
        Me.txtAWB_n.Location = New System.Drawing.Point(624, 32)
        Me.txtAWB_n.MaxLength = 50
        Me.txtAWB_n.Name = "txtAWB_n"
        Me.txtAWB_n.Size = New System.Drawing.Size(120, 20)
        Me.txtAWB_n.TabIndex = 7
        Me.txtAWB_n.Text = ""
        '
        'btnRecNote
        '
        Me.btnRecNote.Location = New System.Drawing.Point(808, 8)
        Me.btnRecNote.Name = "btnRecNote"
        Me.btnRecNote.Size = New System.Drawing.Size(176, 24)
        Me.btnRecNote.TabIndex = 11
        Me.btnRecNote.Text = "Print Reciving Note"
        '
        'frmReceiveNote
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnRecNote)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAWB_n)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.cboCurrency)
        Me.Controls.Add(Me.txtExRate)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.lblExRate)
        Me.Controls.Add(Me.lblRec_n)
        Me.Controls.Add(Me.txtRec_n)
        Me.Controls.Add(Me.lblPurch_n)
        Me.Controls.Add(Me.txtPurch_n)
        Me.Controls.Add(Me.txtPurch_type)
        Me.Controls.Add(Me.lblInvoice_n)
        Me.Controls.Add(Me.txtInvoice_n)
        Me.Controls.Add(Me.lblRec_d)
        Me.Controls.Add(Me.txtRec_d)
        Me.Controls.Add(Me.lblRec_Rem)
        Me.Controls.Add(Me.txtRec_Rem)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.txtContact)
        Me.Name = "frmReceiveNote"
        Me.Text = "Receive"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
