<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmVendor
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

    Friend WithEvents lblMachine_n As System.Windows.Forms.Label
    Friend WithEvents txtVendor_n As System.Windows.Forms.TextBox
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtAdre As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_n As System.Windows.Forms.TextBox
    Friend WithEvents btnStandort As System.Windows.Forms.Button
    Friend WithEvents btnPurchBearbeiten As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboWrhs As System.Windows.Forms.ComboBox
    Friend WithEvents txtTax As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnStandort = New System.Windows.Forms.Button
        Me.txtAdre = New System.Windows.Forms.TextBox
        Me.lblMachine_n = New System.Windows.Forms.Label
        Me.txtVendor_n = New System.Windows.Forms.TextBox
        Me.lblComment = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDiscount = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtProduct = New System.Windows.Forms.TextBox
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.cboCurrency = New BriteVan.clsComboBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCustomer_n = New System.Windows.Forms.TextBox
        Me.btnPurchBearbeiten = New System.Windows.Forms.Button
        Me.cboWrhs = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnStandort
        '
        Me.btnStandort.Location = New System.Drawing.Point(8, 32)
        Me.btnStandort.Name = "btnStandort"
        Me.btnStandort.Size = New System.Drawing.Size(88, 24)
        Me.btnStandort.TabIndex = 3
        Me.btnStandort.Text = "Standort"
        '
        'txtAdre
        '
        Me.txtAdre.Enabled = False
        Me.txtAdre.Location = New System.Drawing.Point(104, 32)
        Me.txtAdre.Multiline = True
        Me.txtAdre.Name = "txtAdre"
        Me.txtAdre.Size = New System.Drawing.Size(192, 96)
        Me.txtAdre.TabIndex = 4
        Me.txtAdre.Text = ""
        '
        'lblMachine_n
        '
        Me.lblMachine_n.Location = New System.Drawing.Point(8, 8)
        Me.lblMachine_n.Name = "lblMachine_n"
        Me.lblMachine_n.Size = New System.Drawing.Size(96, 23)
        Me.lblMachine_n.TabIndex = 121
        Me.lblMachine_n.Text = "Vendor"
        '
        'txtVendor_n
        '
        Me.txtVendor_n.Location = New System.Drawing.Point(104, 8)
        Me.txtVendor_n.MaxLength = 10
        Me.txtVendor_n.Name = "txtVendor_n"
        Me.txtVendor_n.Size = New System.Drawing.Size(192, 20)
        Me.txtVendor_n.TabIndex = 1
        Me.txtVendor_n.Text = ""
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(8, 136)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(80, 23)
        Me.lblComment.TabIndex = 123
        Me.lblComment.Text = "Comment"
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(104, 136)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(496, 96)
        Me.txtComment.TabIndex = 9
        Me.txtComment.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(312, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 129
        Me.Label9.Text = "Disc. Factor"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(408, 56)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(192, 20)
        Me.txtDiscount.TabIndex = 6
        Me.txtDiscount.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(312, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 23)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Contact Person"
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(408, 8)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(192, 20)
        Me.txtContact.TabIndex = 2
        Me.txtContact.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(312, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Product"
        '
        'txtProduct
        '
        Me.txtProduct.Location = New System.Drawing.Point(408, 32)
        Me.txtProduct.MaxLength = 20
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.Size = New System.Drawing.Size(192, 20)
        Me.txtProduct.TabIndex = 5
        Me.txtProduct.Text = ""
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(312, 80)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(88, 23)
        Me.lblCurrency.TabIndex = 131
        Me.lblCurrency.Text = "Currency"
        '
        'cboCurrency
        '
        Me.cboCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCurrency.DropDownWidth = 150
        Me.cboCurrency.Location = New System.Drawing.Point(408, 80)
        Me.cboCurrency.MaxDropDownItems = 20
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(192, 21)
        Me.cboCurrency.TabIndex = 7
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(520, 456)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 12
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(440, 456)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 11
        Me.btnAbbrechen.Text = "Cancel"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 248)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "Purchase"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 264)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(592, 184)
        Me.grdListe.TabIndex = 13
        Me.grdListe.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(312, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 138
        Me.Label1.Text = "Customer No"
        '
        'txtCustomer_n
        '
        Me.txtCustomer_n.Location = New System.Drawing.Point(408, 104)
        Me.txtCustomer_n.Name = "txtCustomer_n"
        Me.txtCustomer_n.Size = New System.Drawing.Size(192, 20)
        Me.txtCustomer_n.TabIndex = 8
        Me.txtCustomer_n.Text = ""
        '
        'btnPurchBearbeiten
        '
        Me.btnPurchBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPurchBearbeiten.Location = New System.Drawing.Point(608, 424)
        Me.btnPurchBearbeiten.Name = "btnPurchBearbeiten"
        Me.btnPurchBearbeiten.Size = New System.Drawing.Size(72, 23)
        Me.btnPurchBearbeiten.TabIndex = 10
        Me.btnPurchBearbeiten.Text = "Edit"
        '
        'cboWrhs
        '
        Me.cboWrhs.Location = New System.Drawing.Point(712, 8)
        Me.cboWrhs.Name = "cboWrhs"
        Me.cboWrhs.Size = New System.Drawing.Size(168, 21)
        Me.cboWrhs.TabIndex = 139
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(616, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "Warehouse"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(616, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "Tax"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(712, 32)
        Me.txtTax.MaxLength = 20
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(168, 20)
        Me.txtTax.TabIndex = 141
        Me.txtTax.Text = ""
        '
        'frmVendor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.cboWrhs)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnPurchBearbeiten)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCustomer_n)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.cboCurrency)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtDiscount)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtProduct)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.lblMachine_n)
        Me.Controls.Add(Me.txtVendor_n)
        Me.Controls.Add(Me.btnStandort)
        Me.Controls.Add(Me.txtAdre)
        Me.Name = "frmVendor"
        Me.Text = "Vendor"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
