Partial Class frmPurchase

#Region "Form Generated Code"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblMach_ID As System.Windows.Forms.Label
    Friend WithEvents lblREF_n As System.Windows.Forms.Label
    Friend WithEvents lblDate_d As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents chkFinished As System.Windows.Forms.CheckBox
    Friend WithEvents chkPurchased As System.Windows.Forms.CheckBox
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAdress As System.Windows.Forms.TextBox
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDeli_Adress As System.Windows.Forms.TextBox
    Friend WithEvents txtInv_Adress As System.Windows.Forms.TextBox
    Friend WithEvents txtPurch_n As System.Windows.Forms.TextBox
    Friend WithEvents txtDate_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDeliveryDate As System.Windows.Forms.TextBox
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents cboPurch_type As System.Windows.Forms.ComboBox
    Friend WithEvents btnReceive As System.Windows.Forms.Button
    Friend WithEvents btnPrintPurchase As System.Windows.Forms.Button
    Friend WithEvents btnDeliveryAddress As System.Windows.Forms.Button
    Friend WithEvents btnInvoiceAddress As System.Windows.Forms.Button
    Friend WithEvents btnAddress As System.Windows.Forms.Button
    Friend WithEvents cboVend As BriteVan.clsComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintPurchaseLogo As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDataGridView
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMach_ID = New System.Windows.Forms.Label()
        Me.lblREF_n = New System.Windows.Forms.Label()
        Me.lblDate_d = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblPrint_Rem = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.txtAdress = New System.Windows.Forms.TextBox()
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox()
        Me.txtPurch_n = New System.Windows.Forms.TextBox()
        Me.btnAddress = New System.Windows.Forms.Button()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnPrintPurchase = New System.Windows.Forms.Button()
        Me.btnReceive = New System.Windows.Forms.Button()
        Me.chkFinished = New System.Windows.Forms.CheckBox()
        Me.chkPurchased = New System.Windows.Forms.CheckBox()
        Me.cboCurrency = New BriteVan.clsComboBox()
        Me.txtExRate = New System.Windows.Forms.TextBox()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.btnDeliveryAddress = New System.Windows.Forms.Button()
        Me.txtDeli_Adress = New System.Windows.Forms.TextBox()
        Me.btnInvoiceAddress = New System.Windows.Forms.Button()
        Me.txtInv_Adress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.btnNeu = New System.Windows.Forms.Button()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDate_d = New System.Windows.Forms.DateTimePicker()
        Me.txtDeliveryDate = New System.Windows.Forms.TextBox()
        Me.cboPurch_type = New System.Windows.Forms.ComboBox()
        Me.cboVend = New BriteVan.clsComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.btnPrintPurchaseLogo = New System.Windows.Forms.Button()
        Me.grdListe = New BriteVan.clsDataGridView(Me.components)
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMach_ID
        '
        Me.lblMach_ID.Location = New System.Drawing.Point(8, 32)
        Me.lblMach_ID.Name = "lblMach_ID"
        Me.lblMach_ID.Size = New System.Drawing.Size(100, 23)
        Me.lblMach_ID.TabIndex = 4
        Me.lblMach_ID.Tag = ""
        Me.lblMach_ID.Text = "Vendor"
        '
        'lblREF_n
        '
        Me.lblREF_n.Location = New System.Drawing.Point(8, 8)
        Me.lblREF_n.Name = "lblREF_n"
        Me.lblREF_n.Size = New System.Drawing.Size(80, 23)
        Me.lblREF_n.TabIndex = 6
        Me.lblREF_n.Text = "Purch No."
        '
        'lblDate_d
        '
        Me.lblDate_d.Location = New System.Drawing.Point(8, 56)
        Me.lblDate_d.Name = "lblDate_d"
        Me.lblDate_d.Size = New System.Drawing.Size(100, 23)
        Me.lblDate_d.TabIndex = 12
        Me.lblDate_d.Text = "Date"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(8, 104)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(100, 23)
        Me.lblContact.TabIndex = 14
        Me.lblContact.Text = "Contact"
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 280)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.Size = New System.Drawing.Size(100, 23)
        Me.lblPrint_Rem.TabIndex = 32
        Me.lblPrint_Rem.Text = "Print Remark"
        '
        'txtContact
        '
        Me.txtContact.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtContact.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtContact.Location = New System.Drawing.Point(120, 104)
        Me.txtContact.MaxLength = 50
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(168, 20)
        Me.txtContact.TabIndex = 11
        '
        'txtAdress
        '
        Me.txtAdress.Location = New System.Drawing.Point(568, 8)
        Me.txtAdress.MaxLength = 250
        Me.txtAdress.Multiline = True
        Me.txtAdress.Name = "txtAdress"
        Me.txtAdress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAdress.Size = New System.Drawing.Size(320, 120)
        Me.txtAdress.TabIndex = 4
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(120, 280)
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(768, 56)
        Me.txtPrint_Rem.TabIndex = 18
        '
        'txtPurch_n
        '
        Me.txtPurch_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPurch_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtPurch_n.Location = New System.Drawing.Point(176, 8)
        Me.txtPurch_n.MaxLength = 15
        Me.txtPurch_n.Name = "txtPurch_n"
        Me.txtPurch_n.ReadOnly = True
        Me.txtPurch_n.Size = New System.Drawing.Size(112, 20)
        Me.txtPurch_n.TabIndex = 2
        '
        'btnAddress
        '
        Me.btnAddress.Location = New System.Drawing.Point(456, 8)
        Me.btnAddress.Name = "btnAddress"
        Me.btnAddress.Size = New System.Drawing.Size(104, 24)
        Me.btnAddress.TabIndex = 3
        Me.btnAddress.Text = "Address"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 632)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 24)
        Me.btnSpeichern.TabIndex = 25
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(800, 632)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 24)
        Me.btnAbbrechen.TabIndex = 24
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnPrintPurchase
        '
        Me.btnPrintPurchase.Location = New System.Drawing.Point(896, 8)
        Me.btnPrintPurchase.Name = "btnPrintPurchase"
        Me.btnPrintPurchase.Size = New System.Drawing.Size(88, 24)
        Me.btnPrintPurchase.TabIndex = 19
        Me.btnPrintPurchase.Text = "Print Purchase"
        '
        'btnReceive
        '
        Me.btnReceive.Location = New System.Drawing.Point(896, 82)
        Me.btnReceive.Name = "btnReceive"
        Me.btnReceive.Size = New System.Drawing.Size(88, 24)
        Me.btnReceive.TabIndex = 20
        Me.btnReceive.Text = "Receive >>>"
        '
        'chkFinished
        '
        Me.chkFinished.Location = New System.Drawing.Point(304, 72)
        Me.chkFinished.Name = "chkFinished"
        Me.chkFinished.Size = New System.Drawing.Size(104, 24)
        Me.chkFinished.TabIndex = 9
        Me.chkFinished.TabStop = False
        Me.chkFinished.Text = "Finished"
        '
        'chkPurchased
        '
        Me.chkPurchased.Location = New System.Drawing.Point(304, 96)
        Me.chkPurchased.Name = "chkPurchased"
        Me.chkPurchased.Size = New System.Drawing.Size(104, 24)
        Me.chkPurchased.TabIndex = 10
        Me.chkPurchased.TabStop = False
        Me.chkPurchased.Text = "Purchased"
        '
        'cboCurrency
        '
        Me.cboCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.DropDownWidth = 170
        Me.cboCurrency.Location = New System.Drawing.Point(120, 80)
        Me.cboCurrency.MaxDropDownItems = 20
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(56, 21)
        Me.cboCurrency.TabIndex = 7
        '
        'txtExRate
        '
        Me.txtExRate.Enabled = False
        Me.txtExRate.Location = New System.Drawing.Point(176, 80)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(112, 20)
        Me.txtExRate.TabIndex = 8
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(8, 80)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(56, 23)
        Me.lblCurrency.TabIndex = 248
        Me.lblCurrency.Text = "Currency"
        '
        'btnDeliveryAddress
        '
        Me.btnDeliveryAddress.Location = New System.Drawing.Point(8, 160)
        Me.btnDeliveryAddress.Name = "btnDeliveryAddress"
        Me.btnDeliveryAddress.Size = New System.Drawing.Size(104, 24)
        Me.btnDeliveryAddress.TabIndex = 14
        Me.btnDeliveryAddress.Text = "Delivery Address"
        '
        'txtDeli_Adress
        '
        Me.txtDeli_Adress.Location = New System.Drawing.Point(120, 160)
        Me.txtDeli_Adress.MaxLength = 250
        Me.txtDeli_Adress.Multiline = True
        Me.txtDeli_Adress.Name = "txtDeli_Adress"
        Me.txtDeli_Adress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDeli_Adress.Size = New System.Drawing.Size(320, 112)
        Me.txtDeli_Adress.TabIndex = 15
        '
        'btnInvoiceAddress
        '
        Me.btnInvoiceAddress.Location = New System.Drawing.Point(456, 160)
        Me.btnInvoiceAddress.Name = "btnInvoiceAddress"
        Me.btnInvoiceAddress.Size = New System.Drawing.Size(104, 24)
        Me.btnInvoiceAddress.TabIndex = 16
        Me.btnInvoiceAddress.Text = "Invoice Address"
        '
        'txtInv_Adress
        '
        Me.txtInv_Adress.Location = New System.Drawing.Point(568, 160)
        Me.txtInv_Adress.MaxLength = 250
        Me.txtInv_Adress.Multiline = True
        Me.txtInv_Adress.Name = "txtInv_Adress"
        Me.txtInv_Adress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInv_Adress.Size = New System.Drawing.Size(320, 112)
        Me.txtInv_Adress.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(456, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 23)
        Me.Label1.TabIndex = 256
        Me.Label1.Text = "Other"
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(568, 136)
        Me.txtOther.MaxLength = 50
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(320, 20)
        Me.txtOther.TabIndex = 13
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(896, 528)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(88, 24)
        Me.btnNeu.TabIndex = 21
        Me.btnNeu.Text = "New"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(896, 560)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(88, 24)
        Me.btnBearbeiten.TabIndex = 22
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(896, 592)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(88, 24)
        Me.btnLoeschen.TabIndex = 23
        Me.btnLoeschen.Text = "Delete"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 261
        Me.Label2.Text = "Delivery Date"
        '
        'txtDate_d
        '
        Me.txtDate_d.Enabled = False
        Me.txtDate_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDate_d.Location = New System.Drawing.Point(120, 56)
        Me.txtDate_d.Name = "txtDate_d"
        Me.txtDate_d.Size = New System.Drawing.Size(168, 20)
        Me.txtDate_d.TabIndex = 6
        '
        'txtDeliveryDate
        '
        Me.txtDeliveryDate.Location = New System.Drawing.Point(120, 128)
        Me.txtDeliveryDate.MaxLength = 50
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Size = New System.Drawing.Size(168, 20)
        Me.txtDeliveryDate.TabIndex = 12
        '
        'cboPurch_type
        '
        Me.cboPurch_type.Location = New System.Drawing.Point(120, 8)
        Me.cboPurch_type.Name = "cboPurch_type"
        Me.cboPurch_type.Size = New System.Drawing.Size(48, 21)
        Me.cboPurch_type.TabIndex = 1
        '
        'cboVend
        '
        Me.cboVend.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboVend.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVend.DropDownWidth = 250
        Me.cboVend.Location = New System.Drawing.Point(120, 32)
        Me.cboVend.MaxDropDownItems = 20
        Me.cboVend.Name = "cboVend"
        Me.cboVend.Size = New System.Drawing.Size(168, 21)
        Me.cboVend.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(296, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 263
        Me.Label3.Text = "Tax"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(376, 32)
        Me.txtTax.MaxLength = 20
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(64, 20)
        Me.txtTax.TabIndex = 262
        '
        'btnPrintPurchaseLogo
        '
        Me.btnPrintPurchaseLogo.Location = New System.Drawing.Point(896, 38)
        Me.btnPrintPurchaseLogo.Name = "btnPrintPurchaseLogo"
        Me.btnPrintPurchaseLogo.Size = New System.Drawing.Size(88, 38)
        Me.btnPrintPurchaseLogo.TabIndex = 264
        Me.btnPrintPurchaseLogo.Text = "Print Purchase mit Logo"
        '
        'grdListe
        '
        Me.grdListe.AllowUserToAddRows = False
        Me.grdListe.AllowUserToDeleteRows = False
        Me.grdListe.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdListe.GridColor = System.Drawing.SystemColors.Control
        Me.grdListe.Location = New System.Drawing.Point(8, 344)
        Me.grdListe.MultiSelect = False
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.RowHeadersWidth = 20
        Me.grdListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdListe.Size = New System.Drawing.Size(880, 272)
        Me.grdListe.TabIndex = 265
        '
        'frmPurchase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.btnPrintPurchaseLogo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.cboVend)
        Me.Controls.Add(Me.cboPurch_type)
        Me.Controls.Add(Me.txtDeliveryDate)
        Me.Controls.Add(Me.txtOther)
        Me.Controls.Add(Me.txtInv_Adress)
        Me.Controls.Add(Me.txtDeli_Adress)
        Me.Controls.Add(Me.txtExRate)
        Me.Controls.Add(Me.txtPurch_n)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.txtAdress)
        Me.Controls.Add(Me.txtPrint_Rem)
        Me.Controls.Add(Me.txtDate_d)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnInvoiceAddress)
        Me.Controls.Add(Me.btnDeliveryAddress)
        Me.Controls.Add(Me.cboCurrency)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.chkPurchased)
        Me.Controls.Add(Me.chkFinished)
        Me.Controls.Add(Me.btnReceive)
        Me.Controls.Add(Me.btnPrintPurchase)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnAddress)
        Me.Controls.Add(Me.lblMach_ID)
        Me.Controls.Add(Me.lblREF_n)
        Me.Controls.Add(Me.lblDate_d)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.lblPrint_Rem)
        Me.Name = "frmPurchase"
        Me.Text = "Purchase"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
