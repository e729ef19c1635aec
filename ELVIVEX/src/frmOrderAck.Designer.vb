<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderAck
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMach_ID As System.Windows.Forms.Label
    Friend WithEvents lblREF_n As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents lblDateSent_d As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnDelNote As System.Windows.Forms.Button
    Friend WithEvents txtPO_Ref As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrices As System.Windows.Forms.TextBox
    Friend WithEvents txtOthers As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents cboOrder_Type As BriteVan.clsComboBox
    Friend WithEvents txtShipping As System.Windows.Forms.TextBox
    Friend WithEvents txtMachine_n As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnShipAddress As System.Windows.Forms.Button
    Friend WithEvents txtDeliTime As System.Windows.Forms.TextBox
    Friend WithEvents lblDate_d As System.Windows.Forms.Label
    Friend WithEvents txtDate_d As System.Windows.Forms.TextBox
    Friend WithEvents chkPrinted As System.Windows.Forms.CheckBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWarranty As System.Windows.Forms.TextBox
    Friend WithEvents btnDelNoteLogo As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMach_ID = New System.Windows.Forms.Label()
        Me.lblREF_n = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblPO = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.lblPrint_Rem = New System.Windows.Forms.Label()
        Me.lblDateSent_d = New System.Windows.Forms.Label()
        Me.txtMachine_n = New System.Windows.Forms.TextBox()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.txtPO_Ref = New System.Windows.Forms.TextBox()
        Me.txtPrices = New System.Windows.Forms.TextBox()
        Me.txtOthers = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox()
        Me.txtPayment = New System.Windows.Forms.TextBox()
        Me.cboOrder_Type = New BriteVan.clsComboBox()
        Me.cboActivity = New BriteVan.clsComboBox()
        Me.txtOrder_n = New System.Windows.Forms.TextBox()
        Me.btnShipAddress = New System.Windows.Forms.Button()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnDelNote = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtShipping = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDeliTime = New System.Windows.Forms.TextBox()
        Me.lblDate_d = New System.Windows.Forms.Label()
        Me.txtDate_d = New System.Windows.Forms.TextBox()
        Me.chkPrinted = New System.Windows.Forms.CheckBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtWarranty = New System.Windows.Forms.TextBox()
        Me.btnDelNoteLogo = New System.Windows.Forms.Button()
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
        Me.lblContact.Location = New System.Drawing.Point(8, 80)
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
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(8, 208)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(100, 23)
        Me.lblSize.TabIndex = 22
        Me.lblSize.Text = "Prices"
        '
        'lblWeight
        '
        Me.lblWeight.Location = New System.Drawing.Point(280, 208)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(100, 23)
        Me.lblWeight.TabIndex = 24
        Me.lblWeight.Text = "Others"
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 256)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.Size = New System.Drawing.Size(100, 23)
        Me.lblPrint_Rem.TabIndex = 32
        Me.lblPrint_Rem.Text = "Print_Rem"
        '
        'lblDateSent_d
        '
        Me.lblDateSent_d.Location = New System.Drawing.Point(280, 184)
        Me.lblDateSent_d.Name = "lblDateSent_d"
        Me.lblDateSent_d.Size = New System.Drawing.Size(100, 23)
        Me.lblDateSent_d.TabIndex = 34
        Me.lblDateSent_d.Text = "Payment"
        '
        'txtMachine_n
        '
        Me.txtMachine_n.Location = New System.Drawing.Point(112, 32)
        Me.txtMachine_n.Name = "txtMachine_n"
        Me.txtMachine_n.Size = New System.Drawing.Size(160, 20)
        Me.txtMachine_n.TabIndex = 6
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(112, 80)
        Me.txtContact.MaxLength = 50
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(160, 20)
        Me.txtContact.TabIndex = 7
        '
        'txtPO_Ref
        '
        Me.txtPO_Ref.Location = New System.Drawing.Point(112, 136)
        Me.txtPO_Ref.MaxLength = 50
        Me.txtPO_Ref.Multiline = True
        Me.txtPO_Ref.Name = "txtPO_Ref"
        Me.txtPO_Ref.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPO_Ref.Size = New System.Drawing.Size(160, 40)
        Me.txtPO_Ref.TabIndex = 8
        '
        'txtPrices
        '
        Me.txtPrices.Location = New System.Drawing.Point(112, 208)
        Me.txtPrices.MaxLength = 50
        Me.txtPrices.Name = "txtPrices"
        Me.txtPrices.Size = New System.Drawing.Size(160, 20)
        Me.txtPrices.TabIndex = 12
        '
        'txtOthers
        '
        Me.txtOthers.Location = New System.Drawing.Point(384, 208)
        Me.txtOthers.Name = "txtOthers"
        Me.txtOthers.Size = New System.Drawing.Size(272, 20)
        Me.txtOthers.TabIndex = 13
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(384, 8)
        Me.txtAddress.MaxLength = 250
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(272, 120)
        Me.txtAddress.TabIndex = 5
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(112, 256)
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(544, 56)
        Me.txtPrint_Rem.TabIndex = 14
        '
        'txtPayment
        '
        Me.txtPayment.Location = New System.Drawing.Point(384, 184)
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.Size = New System.Drawing.Size(272, 20)
        Me.txtPayment.TabIndex = 11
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
        'btnShipAddress
        '
        Me.btnShipAddress.Location = New System.Drawing.Point(288, 8)
        Me.btnShipAddress.Name = "btnShipAddress"
        Me.btnShipAddress.Size = New System.Drawing.Size(88, 23)
        Me.btnShipAddress.TabIndex = 4
        Me.btnShipAddress.Text = "Address"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 320)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(880, 288)
        Me.grdListe.TabIndex = 16
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 624)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 18
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(816, 624)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 17
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnDelNote
        '
        Me.btnDelNote.Location = New System.Drawing.Point(704, 16)
        Me.btnDelNote.Name = "btnDelNote"
        Me.btnDelNote.Size = New System.Drawing.Size(187, 24)
        Me.btnDelNote.TabIndex = 15
        Me.btnDelNote.Text = "Print Order Acknowledgement"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 233
        Me.Label1.Text = "Shipping"
        '
        'txtShipping
        '
        Me.txtShipping.Location = New System.Drawing.Point(112, 184)
        Me.txtShipping.MaxLength = 50
        Me.txtShipping.Name = "txtShipping"
        Me.txtShipping.Size = New System.Drawing.Size(160, 20)
        Me.txtShipping.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(280, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 235
        Me.Label2.Text = "Delivery Date"
        '
        'txtDeliTime
        '
        Me.txtDeliTime.Location = New System.Drawing.Point(384, 160)
        Me.txtDeliTime.Name = "txtDeliTime"
        Me.txtDeliTime.Size = New System.Drawing.Size(272, 20)
        Me.txtDeliTime.TabIndex = 9
        '
        'lblDate_d
        '
        Me.lblDate_d.Location = New System.Drawing.Point(8, 104)
        Me.lblDate_d.Name = "lblDate_d"
        Me.lblDate_d.Size = New System.Drawing.Size(100, 23)
        Me.lblDate_d.TabIndex = 237
        Me.lblDate_d.Text = "Date"
        '
        'txtDate_d
        '
        Me.txtDate_d.Location = New System.Drawing.Point(112, 104)
        Me.txtDate_d.Name = "txtDate_d"
        Me.txtDate_d.Size = New System.Drawing.Size(160, 20)
        Me.txtDate_d.TabIndex = 236
        '
        'chkPrinted
        '
        Me.chkPrinted.Location = New System.Drawing.Point(384, 128)
        Me.chkPrinted.Name = "chkPrinted"
        Me.chkPrinted.Size = New System.Drawing.Size(104, 24)
        Me.chkPrinted.TabIndex = 238
        Me.chkPrinted.Text = "Printed"
        '
        'btnDelete
        '
        Me.btnDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelete.Location = New System.Drawing.Point(896, 584)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 23)
        Me.btnDelete.TabIndex = 239
        Me.btnDelete.Text = "Delete"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(280, 232)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 241
        Me.Label3.Text = "Warranty"
        '
        'txtWarranty
        '
        Me.txtWarranty.Location = New System.Drawing.Point(384, 232)
        Me.txtWarranty.Name = "txtWarranty"
        Me.txtWarranty.Size = New System.Drawing.Size(272, 20)
        Me.txtWarranty.TabIndex = 240
        '
        'btnDelNoteLogo
        '
        Me.btnDelNoteLogo.Location = New System.Drawing.Point(704, 46)
        Me.btnDelNoteLogo.Name = "btnDelNoteLogo"
        Me.btnDelNoteLogo.Size = New System.Drawing.Size(187, 24)
        Me.btnDelNoteLogo.TabIndex = 242
        Me.btnDelNoteLogo.Text = "Print Order Ackkowledgem. Logo"
        '
        'frmOrderAck
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnDelNoteLogo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtWarranty)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.chkPrinted)
        Me.Controls.Add(Me.lblDate_d)
        Me.Controls.Add(Me.txtDate_d)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDeliTime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtShipping)
        Me.Controls.Add(Me.btnDelNote)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.btnShipAddress)
        Me.Controls.Add(Me.cboOrder_Type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.lblMach_ID)
        Me.Controls.Add(Me.txtMachine_n)
        Me.Controls.Add(Me.lblREF_n)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.lblPO)
        Me.Controls.Add(Me.txtPO_Ref)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.txtPrices)
        Me.Controls.Add(Me.lblWeight)
        Me.Controls.Add(Me.txtOthers)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.lblPrint_Rem)
        Me.Controls.Add(Me.txtPrint_Rem)
        Me.Controls.Add(Me.lblDateSent_d)
        Me.Controls.Add(Me.txtPayment)
        Me.Name = "frmOrderAck"
        Me.Text = "Order Acknowledgement"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
