<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoice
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

    Friend WithEvents lblMach_ID As System.Windows.Forms.Label
    Friend WithEvents lblREF_n As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents lblDateSent_d As System.Windows.Forms.Label
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOthers As System.Windows.Forms.TextBox
    Friend WithEvents cboOrder_Type As BriteVan.clsComboBox
    Friend WithEvents txtShipping_n As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceAdress As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents txtMachine_n As System.Windows.Forms.TextBox
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintInvoice As System.Windows.Forms.Button
    Friend WithEvents btnInvoiceAddress As System.Windows.Forms.Button
    Friend WithEvents btnBookInvoice As System.Windows.Forms.Button
    Friend WithEvents btnRemService As System.Windows.Forms.Button
    Friend WithEvents btnRemSales As System.Windows.Forms.Button
    Friend WithEvents chkBooked As System.Windows.Forms.CheckBox
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtRech_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents txtInvoice_n As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPayment As System.Windows.Forms.ComboBox
    Friend WithEvents txtVat_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtBE_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblBE_ID As System.Windows.Forms.Label
    Friend WithEvents cboContact As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLeitwegID As TextBox
    Friend WithEvents btnXRechnung As Button
    Friend WithEvents btnPrintInvoiceLogo As System.Windows.Forms.Button

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMach_ID = New System.Windows.Forms.Label()
        Me.lblREF_n = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblPO = New System.Windows.Forms.Label()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.lblPrint_Rem = New System.Windows.Forms.Label()
        Me.lblDateSent_d = New System.Windows.Forms.Label()
        Me.txtMachine_n = New System.Windows.Forms.TextBox()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.txtOthers = New System.Windows.Forms.TextBox()
        Me.txtInvoiceAdress = New System.Windows.Forms.TextBox()
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox()
        Me.cboOrder_Type = New BriteVan.clsComboBox()
        Me.cboActivity = New BriteVan.clsComboBox()
        Me.txtOrder_n = New System.Windows.Forms.TextBox()
        Me.btnInvoiceAddress = New System.Windows.Forms.Button()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnPrintInvoice = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtShipping_n = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtInvoice_n = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnRemService = New System.Windows.Forms.Button()
        Me.btnRemSales = New System.Windows.Forms.Button()
        Me.btnBookInvoice = New System.Windows.Forms.Button()
        Me.chkBooked = New System.Windows.Forms.CheckBox()
        Me.lblTax = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.txtRech_d = New System.Windows.Forms.DateTimePicker()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.txtVat_Num = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPayment = New System.Windows.Forms.ComboBox()
        Me.txtBE_ID = New System.Windows.Forms.TextBox()
        Me.lblBE_ID = New System.Windows.Forms.Label()
        Me.cboContact = New System.Windows.Forms.ComboBox()
        Me.btnPrintInvoiceLogo = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLeitwegID = New System.Windows.Forms.TextBox()
        Me.btnXRechnung = New System.Windows.Forms.Button()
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
        Me.lblMach_ID.Text = "Customer"
        '
        'lblREF_n
        '
        Me.lblREF_n.Location = New System.Drawing.Point(8, 8)
        Me.lblREF_n.Name = "lblREF_n"
        Me.lblREF_n.Size = New System.Drawing.Size(48, 23)
        Me.lblREF_n.TabIndex = 6
        Me.lblREF_n.Text = "Order_n"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(8, 104)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(100, 23)
        Me.lblContact.TabIndex = 14
        Me.lblContact.Text = "Contact"
        '
        'lblPO
        '
        Me.lblPO.Location = New System.Drawing.Point(8, 136)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.Size = New System.Drawing.Size(100, 23)
        Me.lblPO.TabIndex = 16
        Me.lblPO.Text = "PO"
        '
        'lblWeight
        '
        Me.lblWeight.Location = New System.Drawing.Point(312, 160)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(100, 23)
        Me.lblWeight.TabIndex = 24
        Me.lblWeight.Text = "Others"
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 272)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.Size = New System.Drawing.Size(100, 23)
        Me.lblPrint_Rem.TabIndex = 32
        Me.lblPrint_Rem.Text = "Print Rem"
        '
        'lblDateSent_d
        '
        Me.lblDateSent_d.Location = New System.Drawing.Point(312, 136)
        Me.lblDateSent_d.Name = "lblDateSent_d"
        Me.lblDateSent_d.Size = New System.Drawing.Size(100, 23)
        Me.lblDateSent_d.TabIndex = 34
        Me.lblDateSent_d.Text = "Payment"
        '
        'txtMachine_n
        '
        Me.txtMachine_n.Location = New System.Drawing.Point(112, 32)
        Me.txtMachine_n.MaxLength = 10
        Me.txtMachine_n.Name = "txtMachine_n"
        Me.txtMachine_n.Size = New System.Drawing.Size(160, 20)
        Me.txtMachine_n.TabIndex = 6
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(112, 136)
        Me.txtPO.MaxLength = 60
        Me.txtPO.Multiline = True
        Me.txtPO.Name = "txtPO"
        Me.txtPO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPO.Size = New System.Drawing.Size(160, 40)
        Me.txtPO.TabIndex = 10
        '
        'txtOthers
        '
        Me.txtOthers.Location = New System.Drawing.Point(424, 160)
        Me.txtOthers.MaxLength = 50
        Me.txtOthers.Name = "txtOthers"
        Me.txtOthers.Size = New System.Drawing.Size(272, 20)
        Me.txtOthers.TabIndex = 12
        '
        'txtInvoiceAdress
        '
        Me.txtInvoiceAdress.Location = New System.Drawing.Point(424, 8)
        Me.txtInvoiceAdress.MaxLength = 250
        Me.txtInvoiceAdress.Multiline = True
        Me.txtInvoiceAdress.Name = "txtInvoiceAdress"
        Me.txtInvoiceAdress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInvoiceAdress.Size = New System.Drawing.Size(272, 120)
        Me.txtInvoiceAdress.TabIndex = 5
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(112, 272)
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(584, 56)
        Me.txtPrint_Rem.TabIndex = 19
        '
        'cboOrder_Type
        '
        Me.cboOrder_Type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOrder_Type.DropDownWidth = 150
        Me.cboOrder_Type.Location = New System.Drawing.Point(64, 8)
        Me.cboOrder_Type.MaxDropDownItems = 20
        Me.cboOrder_Type.Name = "cboOrder_Type"
        Me.cboOrder_Type.Size = New System.Drawing.Size(48, 21)
        Me.cboOrder_Type.TabIndex = 1
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Location = New System.Drawing.Point(224, 8)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(48, 21)
        Me.cboActivity.TabIndex = 3
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Location = New System.Drawing.Point(112, 8)
        Me.txtOrder_n.MaxLength = 15
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(112, 20)
        Me.txtOrder_n.TabIndex = 2
        '
        'btnInvoiceAddress
        '
        Me.btnInvoiceAddress.Location = New System.Drawing.Point(320, 8)
        Me.btnInvoiceAddress.Name = "btnInvoiceAddress"
        Me.btnInvoiceAddress.Size = New System.Drawing.Size(96, 24)
        Me.btnInvoiceAddress.TabIndex = 4
        Me.btnInvoiceAddress.Text = "Invoice Address"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 336)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(880, 280)
        Me.grdListe.TabIndex = 26
        Me.grdListe.TabStop = False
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
        'btnPrintInvoice
        '
        Me.btnPrintInvoice.Location = New System.Drawing.Point(768, 8)
        Me.btnPrintInvoice.Name = "btnPrintInvoice"
        Me.btnPrintInvoice.Size = New System.Drawing.Size(104, 24)
        Me.btnPrintInvoice.TabIndex = 21
        Me.btnPrintInvoice.Text = "Print Invoice"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 233
        Me.Label1.Text = "Shipping No"
        '
        'txtShipping_n
        '
        Me.txtShipping_n.Location = New System.Drawing.Point(112, 184)
        Me.txtShipping_n.MaxLength = 50
        Me.txtShipping_n.Name = "txtShipping_n"
        Me.txtShipping_n.Size = New System.Drawing.Size(160, 20)
        Me.txtShipping_n.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 237
        Me.Label3.Tag = ""
        Me.Label3.Text = "Invoice No"
        '
        'txtInvoice_n
        '
        Me.txtInvoice_n.Location = New System.Drawing.Point(112, 56)
        Me.txtInvoice_n.MaxLength = 15
        Me.txtInvoice_n.Name = "txtInvoice_n"
        Me.txtInvoice_n.Size = New System.Drawing.Size(160, 20)
        Me.txtInvoice_n.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 239
        Me.Label4.Tag = ""
        Me.Label4.Text = "Invoice Date"
        '
        'btnRemService
        '
        Me.btnRemService.Location = New System.Drawing.Point(112, 248)
        Me.btnRemService.Name = "btnRemService"
        Me.btnRemService.Size = New System.Drawing.Size(88, 24)
        Me.btnRemService.TabIndex = 17
        Me.btnRemService.Text = "Rem Service"
        '
        'btnRemSales
        '
        Me.btnRemSales.Location = New System.Drawing.Point(208, 248)
        Me.btnRemSales.Name = "btnRemSales"
        Me.btnRemSales.Size = New System.Drawing.Size(88, 24)
        Me.btnRemSales.TabIndex = 18
        Me.btnRemSales.Text = "Rem Sales"
        '
        'btnBookInvoice
        '
        Me.btnBookInvoice.Location = New System.Drawing.Point(768, 64)
        Me.btnBookInvoice.Name = "btnBookInvoice"
        Me.btnBookInvoice.Size = New System.Drawing.Size(104, 24)
        Me.btnBookInvoice.TabIndex = 20
        Me.btnBookInvoice.Text = "Book Invoice"
        '
        'chkBooked
        '
        Me.chkBooked.Location = New System.Drawing.Point(768, 135)
        Me.chkBooked.Name = "chkBooked"
        Me.chkBooked.Size = New System.Drawing.Size(64, 16)
        Me.chkBooked.TabIndex = 15
        Me.chkBooked.TabStop = False
        Me.chkBooked.Text = "Booked"
        '
        'lblTax
        '
        Me.lblTax.Location = New System.Drawing.Point(312, 184)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(100, 23)
        Me.lblTax.TabIndex = 245
        Me.lblTax.Text = "Tax"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(424, 184)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(272, 20)
        Me.txtTax.TabIndex = 14
        '
        'txtRech_d
        '
        Me.txtRech_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtRech_d.Location = New System.Drawing.Point(112, 80)
        Me.txtRech_d.Name = "txtRech_d"
        Me.txtRech_d.Size = New System.Drawing.Size(160, 20)
        Me.txtRech_d.TabIndex = 8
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
        'txtVat_Num
        '
        Me.txtVat_Num.Location = New System.Drawing.Point(424, 208)
        Me.txtVat_Num.Name = "txtVat_Num"
        Me.txtVat_Num.Size = New System.Drawing.Size(272, 20)
        Me.txtVat_Num.TabIndex = 16
        Me.txtVat_Num.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(312, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 263
        Me.Label2.Text = "Vat_Num"
        '
        'cboPayment
        '
        Me.cboPayment.DropDownWidth = 150
        Me.cboPayment.Location = New System.Drawing.Point(424, 136)
        Me.cboPayment.MaxDropDownItems = 20
        Me.cboPayment.Name = "cboPayment"
        Me.cboPayment.Size = New System.Drawing.Size(272, 21)
        Me.cboPayment.TabIndex = 11
        '
        'txtBE_ID
        '
        Me.txtBE_ID.Location = New System.Drawing.Point(424, 232)
        Me.txtBE_ID.Name = "txtBE_ID"
        Me.txtBE_ID.Size = New System.Drawing.Size(272, 20)
        Me.txtBE_ID.TabIndex = 264
        Me.txtBE_ID.TabStop = False
        '
        'lblBE_ID
        '
        Me.lblBE_ID.Location = New System.Drawing.Point(312, 232)
        Me.lblBE_ID.Name = "lblBE_ID"
        Me.lblBE_ID.Size = New System.Drawing.Size(100, 23)
        Me.lblBE_ID.TabIndex = 265
        Me.lblBE_ID.Text = "BE_ID"
        '
        'cboContact
        '
        Me.cboContact.DropDownWidth = 150
        Me.cboContact.Location = New System.Drawing.Point(112, 104)
        Me.cboContact.MaxDropDownItems = 20
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(160, 21)
        Me.cboContact.TabIndex = 266
        '
        'btnPrintInvoiceLogo
        '
        Me.btnPrintInvoiceLogo.Location = New System.Drawing.Point(880, 8)
        Me.btnPrintInvoiceLogo.Name = "btnPrintInvoiceLogo"
        Me.btnPrintInvoiceLogo.Size = New System.Drawing.Size(104, 24)
        Me.btnPrintInvoiceLogo.TabIndex = 267
        Me.btnPrintInvoiceLogo.Text = "Print Invoice Logo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 269
        Me.Label7.Text = "Leitweg ID"
        '
        'txtLeitwegID
        '
        Me.txtLeitwegID.Location = New System.Drawing.Point(112, 208)
        Me.txtLeitwegID.MaxLength = 50
        Me.txtLeitwegID.Name = "txtLeitwegID"
        Me.txtLeitwegID.Size = New System.Drawing.Size(160, 20)
        Me.txtLeitwegID.TabIndex = 268
        '
        'btnXRechnung
        '
        Me.btnXRechnung.Location = New System.Drawing.Point(768, 197)
        Me.btnXRechnung.Name = "btnXRechnung"
        Me.btnXRechnung.Size = New System.Drawing.Size(104, 40)
        Me.btnXRechnung.TabIndex = 270
        Me.btnXRechnung.Text = "Generate X Invoice"
        '
        'frmInvoice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnXRechnung)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtLeitwegID)
        Me.Controls.Add(Me.btnPrintInvoiceLogo)
        Me.Controls.Add(Me.cboContact)
        Me.Controls.Add(Me.txtBE_ID)
        Me.Controls.Add(Me.lblBE_ID)
        Me.Controls.Add(Me.cboPayment)
        Me.Controls.Add(Me.txtVat_Num)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.txtInvoice_n)
        Me.Controls.Add(Me.txtShipping_n)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.txtMachine_n)
        Me.Controls.Add(Me.txtPO)
        Me.Controls.Add(Me.txtOthers)
        Me.Controls.Add(Me.txtInvoiceAdress)
        Me.Controls.Add(Me.txtPrint_Rem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.txtRech_d)
        Me.Controls.Add(Me.lblTax)
        Me.Controls.Add(Me.chkBooked)
        Me.Controls.Add(Me.btnBookInvoice)
        Me.Controls.Add(Me.btnRemSales)
        Me.Controls.Add(Me.btnRemService)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrintInvoice)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.btnInvoiceAddress)
        Me.Controls.Add(Me.cboOrder_Type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.lblMach_ID)
        Me.Controls.Add(Me.lblREF_n)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.lblPO)
        Me.Controls.Add(Me.lblWeight)
        Me.Controls.Add(Me.lblPrint_Rem)
        Me.Controls.Add(Me.lblDateSent_d)
        Me.Name = "frmInvoice"
        Me.Text = "Invoice"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
