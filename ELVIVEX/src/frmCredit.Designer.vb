<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCredit
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code "
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.txtRech_d = New System.Windows.Forms.DateTimePicker
        Me.txtRech_PHI_NR = New System.Windows.Forms.TextBox
        Me.txtShipping_n = New System.Windows.Forms.TextBox
        Me.txtOrder_n = New System.Windows.Forms.TextBox
        Me.txtMachine_n = New System.Windows.Forms.TextBox
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.txtPO = New System.Windows.Forms.TextBox
        Me.txtOthers = New System.Windows.Forms.TextBox
        Me.txtInvoiceAdress = New System.Windows.Forms.TextBox
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox
        Me.txtPayment = New System.Windows.Forms.TextBox
        Me.chkBooked = New System.Windows.Forms.CheckBox
        Me.btnBookCredit = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnPrintCredit = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.btnCreditAddress = New System.Windows.Forms.Button
        Me.cboOrder_Type = New BriteVan.clsComboBox
        Me.cboActivity = New BriteVan.clsComboBox
        Me.lblMach_ID = New System.Windows.Forms.Label
        Me.lblREF_n = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblPO = New System.Windows.Forms.Label
        Me.lblWeight = New System.Windows.Forms.Label
        Me.lblPrint_Rem = New System.Windows.Forms.Label
        Me.lblDateSent_d = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCredit_n = New System.Windows.Forms.TextBox
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.lblTax = New System.Windows.Forms.Label
        Me.btnCreditLogo = New System.Windows.Forms.Button
        Me.txtVat_Num = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(896, 560)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(88, 24)
        Me.btnBearbeiten.TabIndex = 20
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(896, 592)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(88, 24)
        Me.btnLoeschen.TabIndex = 21
        Me.btnLoeschen.Text = "Delete"
        '
        'txtRech_d
        '
        Me.txtRech_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtRech_d.Location = New System.Drawing.Point(112, 80)
        Me.txtRech_d.Name = "txtRech_d"
        Me.txtRech_d.Size = New System.Drawing.Size(160, 20)
        Me.txtRech_d.TabIndex = 8
        '
        'txtRech_PHI_NR
        '
        Me.txtRech_PHI_NR.Location = New System.Drawing.Point(112, 56)
        Me.txtRech_PHI_NR.MaxLength = 15
        Me.txtRech_PHI_NR.Name = "txtRech_PHI_NR"
        Me.txtRech_PHI_NR.Size = New System.Drawing.Size(160, 20)
        Me.txtRech_PHI_NR.TabIndex = 7
        Me.txtRech_PHI_NR.Text = ""
        '
        'txtShipping_n
        '
        Me.txtShipping_n.Location = New System.Drawing.Point(424, 136)
        Me.txtShipping_n.MaxLength = 50
        Me.txtShipping_n.Name = "txtShipping_n"
        Me.txtShipping_n.Size = New System.Drawing.Size(272, 20)
        Me.txtShipping_n.TabIndex = 11
        Me.txtShipping_n.Text = ""
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Location = New System.Drawing.Point(112, 8)
        Me.txtOrder_n.MaxLength = 15
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(112, 20)
        Me.txtOrder_n.TabIndex = 2
        Me.txtOrder_n.Text = ""
        '
        'txtMachine_n
        '
        Me.txtMachine_n.Location = New System.Drawing.Point(112, 32)
        Me.txtMachine_n.MaxLength = 10
        Me.txtMachine_n.Name = "txtMachine_n"
        Me.txtMachine_n.Size = New System.Drawing.Size(160, 20)
        Me.txtMachine_n.TabIndex = 6
        Me.txtMachine_n.Text = ""
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(112, 128)
        Me.txtContact.MaxLength = 20
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(160, 20)
        Me.txtContact.TabIndex = 10
        Me.txtContact.Text = ""
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(112, 160)
        Me.txtPO.MaxLength = 60
        Me.txtPO.Multiline = True
        Me.txtPO.Name = "txtPO"
        Me.txtPO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPO.Size = New System.Drawing.Size(160, 40)
        Me.txtPO.TabIndex = 12
        Me.txtPO.Text = ""
        '
        'txtOthers
        '
        Me.txtOthers.Location = New System.Drawing.Point(424, 184)
        Me.txtOthers.MaxLength = 50
        Me.txtOthers.Name = "txtOthers"
        Me.txtOthers.Size = New System.Drawing.Size(272, 20)
        Me.txtOthers.TabIndex = 14
        Me.txtOthers.Text = ""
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
        Me.txtInvoiceAdress.Text = ""
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(112, 256)
        Me.txtPrint_Rem.MaxLength = 250
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(584, 56)
        Me.txtPrint_Rem.TabIndex = 17
        Me.txtPrint_Rem.Text = ""
        '
        'txtPayment
        '
        Me.txtPayment.Location = New System.Drawing.Point(424, 160)
        Me.txtPayment.MaxLength = 50
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.Size = New System.Drawing.Size(272, 20)
        Me.txtPayment.TabIndex = 13
        Me.txtPayment.Text = ""
        '
        'chkBooked
        '
        Me.chkBooked.Location = New System.Drawing.Point(8, 208)
        Me.chkBooked.Name = "chkBooked"
        Me.chkBooked.Size = New System.Drawing.Size(64, 16)
        Me.chkBooked.TabIndex = 15
        Me.chkBooked.TabStop = False
        Me.chkBooked.Text = "Booked"
        '
        'btnBookCredit
        '
        Me.btnBookCredit.Location = New System.Drawing.Point(736, 56)
        Me.btnBookCredit.Name = "btnBookCredit"
        Me.btnBookCredit.Size = New System.Drawing.Size(104, 24)
        Me.btnBookCredit.TabIndex = 18
        Me.btnBookCredit.Text = "Book Credit Note"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 289
        Me.Label4.Tag = ""
        Me.Label4.Text = "Date"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 287
        Me.Label3.Tag = ""
        Me.Label3.Text = "Invoice No"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(320, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 23)
        Me.Label1.TabIndex = 285
        Me.Label1.Text = "Shipping No"
        '
        'btnPrintCredit
        '
        Me.btnPrintCredit.Location = New System.Drawing.Point(736, 8)
        Me.btnPrintCredit.Name = "btnPrintCredit"
        Me.btnPrintCredit.Size = New System.Drawing.Size(104, 24)
        Me.btnPrintCredit.TabIndex = 19
        Me.btnPrintCredit.Text = "Print Credit Note"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 632)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 24)
        Me.btnSpeichern.TabIndex = 23
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(800, 632)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 24)
        Me.btnAbbrechen.TabIndex = 22
        Me.btnAbbrechen.Text = "Cancel"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 320)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(880, 296)
        Me.grdListe.TabIndex = 24
        Me.grdListe.TabStop = False
        '
        'btnCreditAddress
        '
        Me.btnCreditAddress.Location = New System.Drawing.Point(320, 8)
        Me.btnCreditAddress.Name = "btnCreditAddress"
        Me.btnCreditAddress.Size = New System.Drawing.Size(96, 24)
        Me.btnCreditAddress.TabIndex = 4
        Me.btnCreditAddress.Text = "Credit Address"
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
        'lblMach_ID
        '
        Me.lblMach_ID.Location = New System.Drawing.Point(8, 30)
        Me.lblMach_ID.Name = "lblMach_ID"
        Me.lblMach_ID.TabIndex = 263
        Me.lblMach_ID.Tag = ""
        Me.lblMach_ID.Text = "Customer"
        '
        'lblREF_n
        '
        Me.lblREF_n.Location = New System.Drawing.Point(8, 6)
        Me.lblREF_n.Name = "lblREF_n"
        Me.lblREF_n.Size = New System.Drawing.Size(48, 23)
        Me.lblREF_n.TabIndex = 265
        Me.lblREF_n.Text = "Order_n"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(8, 128)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.TabIndex = 266
        Me.lblContact.Text = "Contact"
        '
        'lblPO
        '
        Me.lblPO.Location = New System.Drawing.Point(8, 160)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.TabIndex = 268
        Me.lblPO.Text = "PO"
        '
        'lblWeight
        '
        Me.lblWeight.Location = New System.Drawing.Point(320, 184)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.TabIndex = 270
        Me.lblWeight.Text = "Others"
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 256)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.TabIndex = 273
        Me.lblPrint_Rem.Text = "Print Rem"
        '
        'lblDateSent_d
        '
        Me.lblDateSent_d.Location = New System.Drawing.Point(320, 160)
        Me.lblDateSent_d.Name = "lblDateSent_d"
        Me.lblDateSent_d.TabIndex = 275
        Me.lblDateSent_d.Text = "Payment"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 299
        Me.Label2.Tag = ""
        Me.Label2.Text = "Credit Note No."
        '
        'txtCredit_n
        '
        Me.txtCredit_n.Location = New System.Drawing.Point(112, 104)
        Me.txtCredit_n.MaxLength = 20
        Me.txtCredit_n.Name = "txtCredit_n"
        Me.txtCredit_n.Size = New System.Drawing.Size(160, 20)
        Me.txtCredit_n.TabIndex = 9
        Me.txtCredit_n.Text = ""
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(424, 208)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(272, 20)
        Me.txtTax.TabIndex = 16
        Me.txtTax.Text = ""
        '
        'lblTax
        '
        Me.lblTax.Location = New System.Drawing.Point(320, 208)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(88, 23)
        Me.lblTax.TabIndex = 301
        Me.lblTax.Text = "Tax"
        '
        'btnCreditLogo
        '
        Me.btnCreditLogo.Location = New System.Drawing.Point(856, 8)
        Me.btnCreditLogo.Name = "btnCreditLogo"
        Me.btnCreditLogo.Size = New System.Drawing.Size(128, 24)
        Me.btnCreditLogo.TabIndex = 302
        Me.btnCreditLogo.Text = "Print Credit Note Logo"
        '
        'txtVat_Num
        '
        Me.txtVat_Num.Location = New System.Drawing.Point(424, 232)
        Me.txtVat_Num.Name = "txtVat_Num"
        Me.txtVat_Num.Size = New System.Drawing.Size(272, 20)
        Me.txtVat_Num.TabIndex = 303
        Me.txtVat_Num.TabStop = False
        Me.txtVat_Num.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(320, 232)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 304
        Me.Label5.Text = "Vat_Num"
        '
        'frmCredit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.txtVat_Num)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnCreditLogo)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.txtCredit_n)
        Me.Controls.Add(Me.txtRech_PHI_NR)
        Me.Controls.Add(Me.txtShipping_n)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.txtMachine_n)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.txtPO)
        Me.Controls.Add(Me.txtOthers)
        Me.Controls.Add(Me.txtInvoiceAdress)
        Me.Controls.Add(Me.txtPrint_Rem)
        Me.Controls.Add(Me.txtPayment)
        Me.Controls.Add(Me.lblTax)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.txtRech_d)
        Me.Controls.Add(Me.chkBooked)
        Me.Controls.Add(Me.btnBookCredit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrintCredit)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.btnCreditAddress)
        Me.Controls.Add(Me.cboOrder_Type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.lblMach_ID)
        Me.Controls.Add(Me.lblREF_n)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.lblPO)
        Me.Controls.Add(Me.lblWeight)
        Me.Controls.Add(Me.lblPrint_Rem)
        Me.Controls.Add(Me.lblDateSent_d)
        Me.Name = "frmCredit"
        Me.Text = "Credit Note"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
#End Region
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents txtRech_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtShipping_n As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents txtMachine_n As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents txtOthers As System.Windows.Forms.TextBox
    Friend WithEvents txtInvoiceAdress As System.Windows.Forms.TextBox
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents chkBooked As System.Windows.Forms.CheckBox
    Friend WithEvents btnBookCredit As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents cboOrder_Type As BriteVan.clsComboBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents lblMach_ID As System.Windows.Forms.Label
    Friend WithEvents lblREF_n As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents lblDateSent_d As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCredit_n As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintCredit As System.Windows.Forms.Button
    Friend WithEvents txtRech_PHI_NR As System.Windows.Forms.TextBox
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents btnCreditAddress As System.Windows.Forms.Button
    Friend WithEvents btnCreditLogo As System.Windows.Forms.Button
    Friend WithEvents txtVat_Num As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
