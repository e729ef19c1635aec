<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeli
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMach_ID = New System.Windows.Forms.Label()
        Me.lblREF_n = New System.Windows.Forms.Label()
        Me.lblDate_d = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblPO = New System.Windows.Forms.Label()
        Me.lblFreighter = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.lblShipCosts = New System.Windows.Forms.Label()
        Me.lblDeli_d = New System.Windows.Forms.Label()
        Me.lblPrint_Rem = New System.Windows.Forms.Label()
        Me.lblDateSent_d = New System.Windows.Forms.Label()
        Me.lblShipWith = New System.Windows.Forms.Label()
        Me.txtMachine_n = New System.Windows.Forms.TextBox()
        Me.txtDate_d = New System.Windows.Forms.TextBox()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.txtPO_Ref = New System.Windows.Forms.TextBox()
        Me.txtSize = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.txtTermin = New System.Windows.Forms.TextBox()
        Me.txtShipAdress = New System.Windows.Forms.TextBox()
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox()
        Me.txtDateSent_d = New System.Windows.Forms.TextBox()
        Me.cboREF_Type = New BriteVan.clsComboBox()
        Me.cboActivity = New BriteVan.clsComboBox()
        Me.txtREF_n = New System.Windows.Forms.TextBox()
        Me.btnShipAdress = New System.Windows.Forms.Button()
        Me.cboFreighter = New System.Windows.Forms.ComboBox()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.cboShipWith = New BriteVan.clsComboBox()
        Me.cboShipCosts = New System.Windows.Forms.ComboBox()
        Me.btnDelNote = New System.Windows.Forms.Button()
        Me.btnProfInvoice = New System.Windows.Forms.Button()
        Me.cboWarehouse_To = New BriteVan.clsComboBox()
        Me.lblWrto = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRMA_n = New System.Windows.Forms.TextBox()
        Me.txtDeli_n = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnDeliProbRep = New System.Windows.Forms.Button()
        Me.btnInvoProbRep = New System.Windows.Forms.Button()
        Me.btnReturnShipper = New System.Windows.Forms.Button()
        Me.chkFinished = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMach_ID
        '
        Me.lblMach_ID.Location = New System.Drawing.Point(8, 32)
        Me.lblMach_ID.Name = "lblMach_ID"
        Me.lblMach_ID.TabIndex = 4
        Me.lblMach_ID.Tag = ""
        Me.lblMach_ID.Text = "Machine_n"
        '
        'lblREF_n
        '
        Me.lblREF_n.Location = New System.Drawing.Point(8, 8)
        Me.lblREF_n.Name = "lblREF_n"
        Me.lblREF_n.Size = New System.Drawing.Size(40, 23)
        Me.lblREF_n.TabIndex = 6
        Me.lblREF_n.Text = "REF_n"
        '
        'lblDate_d
        '
        Me.lblDate_d.Location = New System.Drawing.Point(8, 80)
        Me.lblDate_d.Name = "lblDate_d"
        Me.lblDate_d.TabIndex = 12
        Me.lblDate_d.Text = "Date"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(8, 136)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.TabIndex = 14
        Me.lblContact.Text = "Contact"
        '
        'lblPO
        '
        Me.lblPO.Location = New System.Drawing.Point(8, 160)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.TabIndex = 16
        Me.lblPO.Text = "PO"
        '
        'lblFreighter
        '
        Me.lblFreighter.Location = New System.Drawing.Point(280, 136)
        Me.lblFreighter.Name = "lblFreighter"
        Me.lblFreighter.TabIndex = 20
        Me.lblFreighter.Text = "Freighter"
        '
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(8, 232)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.TabIndex = 22
        Me.lblSize.Text = "Size"
        '
        'lblWeight
        '
        Me.lblWeight.Location = New System.Drawing.Point(280, 232)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.TabIndex = 24
        Me.lblWeight.Text = "Weight (kg)"
        '
        'lblShipCosts
        '
        Me.lblShipCosts.Location = New System.Drawing.Point(280, 184)
        Me.lblShipCosts.Name = "lblShipCosts"
        Me.lblShipCosts.TabIndex = 26
        Me.lblShipCosts.Text = "ShipCosts"
        '
        'lblDeli_d
        '
        Me.lblDeli_d.Location = New System.Drawing.Point(280, 208)
        Me.lblDeli_d.Name = "lblDeli_d"
        Me.lblDeli_d.TabIndex = 28
        Me.lblDeli_d.Text = "Delivery Date"
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 256)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.TabIndex = 32
        Me.lblPrint_Rem.Text = "Print_Rem"
        '
        'lblDateSent_d
        '
        Me.lblDateSent_d.Location = New System.Drawing.Point(280, 160)
        Me.lblDateSent_d.Name = "lblDateSent_d"
        Me.lblDateSent_d.TabIndex = 34
        Me.lblDateSent_d.Text = "Shipment left Date"
        '
        'lblShipWith
        '
        Me.lblShipWith.Location = New System.Drawing.Point(488, 208)
        Me.lblShipWith.Name = "lblShipWith"
        Me.lblShipWith.Size = New System.Drawing.Size(64, 16)
        Me.lblShipWith.TabIndex = 36
        Me.lblShipWith.Text = "ShipWith"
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
        'txtDate_d
        '
        Me.txtDate_d.Location = New System.Drawing.Point(112, 80)
        Me.txtDate_d.Name = "txtDate_d"
        Me.txtDate_d.Size = New System.Drawing.Size(160, 20)
        Me.txtDate_d.TabIndex = 8
        Me.txtDate_d.Text = ""
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(112, 136)
        Me.txtContact.MaxLength = 50
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(160, 20)
        Me.txtContact.TabIndex = 10
        Me.txtContact.Text = ""
        '
        'txtPO_Ref
        '
        Me.txtPO_Ref.Location = New System.Drawing.Point(112, 160)
        Me.txtPO_Ref.MaxLength = 50
        Me.txtPO_Ref.Multiline = True
        Me.txtPO_Ref.Name = "txtPO_Ref"
        Me.txtPO_Ref.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPO_Ref.Size = New System.Drawing.Size(160, 48)
        Me.txtPO_Ref.TabIndex = 12
        Me.txtPO_Ref.Text = ""
        '
        'txtSize
        '
        Me.txtSize.Location = New System.Drawing.Point(112, 232)
        Me.txtSize.MaxLength = 50
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(160, 20)
        Me.txtSize.TabIndex = 18
        Me.txtSize.Text = ""
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(384, 232)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(272, 20)
        Me.txtWeight.TabIndex = 19
        Me.txtWeight.Text = ""
        '
        'txtTermin
        '
        Me.txtTermin.Location = New System.Drawing.Point(384, 208)
        Me.txtTermin.Name = "txtTermin"
        Me.txtTermin.TabIndex = 16
        Me.txtTermin.Text = ""
        '
        'txtShipAdress
        '
        Me.txtShipAdress.Location = New System.Drawing.Point(384, 8)
        Me.txtShipAdress.MaxLength = 250
        Me.txtShipAdress.Multiline = True
        Me.txtShipAdress.Name = "txtShipAdress"
        Me.txtShipAdress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtShipAdress.Size = New System.Drawing.Size(272, 120)
        Me.txtShipAdress.TabIndex = 5
        Me.txtShipAdress.Text = ""
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(112, 256)
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(544, 56)
        Me.txtPrint_Rem.TabIndex = 20
        Me.txtPrint_Rem.Text = ""
        '
        'txtDateSent_d
        '
        Me.txtDateSent_d.Location = New System.Drawing.Point(384, 160)
        Me.txtDateSent_d.Name = "txtDateSent_d"
        Me.txtDateSent_d.Size = New System.Drawing.Size(272, 20)
        Me.txtDateSent_d.TabIndex = 13
        Me.txtDateSent_d.Text = ""
        '
        'cboREF_Type
        '
        Me.cboREF_Type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboREF_Type.DropDownWidth = 150
        Me.cboREF_Type.Location = New System.Drawing.Point(56, 8)
        Me.cboREF_Type.MaxDropDownItems = 20
        Me.cboREF_Type.Name = "cboREF_Type"
        Me.cboREF_Type.Size = New System.Drawing.Size(48, 21)
        Me.cboREF_Type.TabIndex = 1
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
        'txtREF_n
        '
        Me.txtREF_n.Location = New System.Drawing.Point(112, 8)
        Me.txtREF_n.MaxLength = 15
        Me.txtREF_n.Name = "txtREF_n"
        Me.txtREF_n.TabIndex = 2
        Me.txtREF_n.Text = ""
        '
        'btnShipAdress
        '
        Me.btnShipAdress.Location = New System.Drawing.Point(288, 8)
        Me.btnShipAdress.Name = "btnShipAdress"
        Me.btnShipAdress.Size = New System.Drawing.Size(88, 23)
        Me.btnShipAdress.TabIndex = 4
        Me.btnShipAdress.Text = "ShipAddress"
        '
        'cboFreighter
        '
        Me.cboFreighter.Location = New System.Drawing.Point(384, 136)
        Me.cboFreighter.Name = "cboFreighter"
        Me.cboFreighter.Size = New System.Drawing.Size(272, 21)
        Me.cboFreighter.TabIndex = 11
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 320)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(968, 288)
        Me.grdListe.TabIndex = 28
        Me.grdListe.TabStop = False
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 624)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 27
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(816, 624)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 26
        Me.btnAbbrechen.Text = "Cancel"
        '
        'cboShipWith
        '
        Me.cboShipWith.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboShipWith.Location = New System.Drawing.Point(552, 208)
        Me.cboShipWith.Name = "cboShipWith"
        Me.cboShipWith.Size = New System.Drawing.Size(104, 21)
        Me.cboShipWith.TabIndex = 17
        '
        'cboShipCosts
        '
        Me.cboShipCosts.DropDownWidth = 150
        Me.cboShipCosts.Location = New System.Drawing.Point(384, 184)
        Me.cboShipCosts.MaxDropDownItems = 20
        Me.cboShipCosts.Name = "cboShipCosts"
        Me.cboShipCosts.Size = New System.Drawing.Size(272, 21)
        Me.cboShipCosts.TabIndex = 14
        '
        'btnDelNote
        '
        Me.btnDelNote.Location = New System.Drawing.Point(680, 16)
        Me.btnDelNote.Name = "btnDelNote"
        Me.btnDelNote.Size = New System.Drawing.Size(160, 24)
        Me.btnDelNote.TabIndex = 21
        Me.btnDelNote.Text = "Print Delivery Note"
        '
        'btnProfInvoice
        '
        Me.btnProfInvoice.Location = New System.Drawing.Point(680, 48)
        Me.btnProfInvoice.Name = "btnProfInvoice"
        Me.btnProfInvoice.Size = New System.Drawing.Size(160, 32)
        Me.btnProfInvoice.TabIndex = 23
        Me.btnProfInvoice.Text = "Print Proforma Invoice    OEM Return Shipper"
        '
        'cboWarehouse_To
        '
        Me.cboWarehouse_To.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWarehouse_To.DropDownWidth = 250
        Me.cboWarehouse_To.Location = New System.Drawing.Point(112, 104)
        Me.cboWarehouse_To.Name = "cboWarehouse_To"
        Me.cboWarehouse_To.Size = New System.Drawing.Size(160, 21)
        Me.cboWarehouse_To.TabIndex = 9
        Me.cboWarehouse_To.Visible = False
        '
        'lblWrto
        '
        Me.lblWrto.Location = New System.Drawing.Point(8, 104)
        Me.lblWrto.Name = "lblWrto"
        Me.lblWrto.TabIndex = 239
        Me.lblWrto.Text = "Warehs to"
        Me.lblWrto.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 241
        Me.Label1.Text = "RMA"
        '
        'txtRMA_n
        '
        Me.txtRMA_n.Location = New System.Drawing.Point(112, 208)
        Me.txtRMA_n.MaxLength = 50
        Me.txtRMA_n.Name = "txtRMA_n"
        Me.txtRMA_n.Size = New System.Drawing.Size(160, 20)
        Me.txtRMA_n.TabIndex = 15
        Me.txtRMA_n.Text = ""
        '
        'txtDeli_n
        '
        Me.txtDeli_n.Location = New System.Drawing.Point(112, 56)
        Me.txtDeli_n.MaxLength = 60
        Me.txtDeli_n.Name = "txtDeli_n"
        Me.txtDeli_n.Size = New System.Drawing.Size(160, 20)
        Me.txtDeli_n.TabIndex = 7
        Me.txtDeli_n.Text = ""
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 244
        Me.Label3.Text = "Deli No"
        '
        'btnDeliProbRep
        '
        Me.btnDeliProbRep.Location = New System.Drawing.Point(856, 16)
        Me.btnDeliProbRep.Name = "btnDeliProbRep"
        Me.btnDeliProbRep.Size = New System.Drawing.Size(128, 24)
        Me.btnDeliProbRep.TabIndex = 22
        Me.btnDeliProbRep.Text = "Problem Report"
        Me.btnDeliProbRep.Visible = False
        '
        'btnInvoProbRep
        '
        Me.btnInvoProbRep.Location = New System.Drawing.Point(856, 48)
        Me.btnInvoProbRep.Name = "btnInvoProbRep"
        Me.btnInvoProbRep.Size = New System.Drawing.Size(128, 24)
        Me.btnInvoProbRep.TabIndex = 24
        Me.btnInvoProbRep.Text = "Problem Report"
        Me.btnInvoProbRep.Visible = False
        '
        'btnReturnShipper
        '
        Me.btnReturnShipper.Location = New System.Drawing.Point(680, 88)
        Me.btnReturnShipper.Name = "btnReturnShipper"
        Me.btnReturnShipper.Size = New System.Drawing.Size(160, 24)
        Me.btnReturnShipper.TabIndex = 25
        Me.btnReturnShipper.Text = "Print Return Shipper"
        Me.btnReturnShipper.Visible = False
        '
        'chkFinished
        '
        Me.chkFinished.Location = New System.Drawing.Point(680, 288)
        Me.chkFinished.Name = "chkFinished"
        Me.chkFinished.TabIndex = 245
        Me.chkFinished.TabStop = False
        Me.chkFinished.Text = "Finished"
        Me.chkFinished.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(64, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 246
        Me.Label2.Text = "PIH"
        '
        'frmDeli
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.chkFinished)
        Me.Controls.Add(Me.btnReturnShipper)
        Me.Controls.Add(Me.btnInvoProbRep)
        Me.Controls.Add(Me.btnDeliProbRep)
        Me.Controls.Add(Me.txtDeli_n)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRMA_n)
        Me.Controls.Add(Me.cboWarehouse_To)
        Me.Controls.Add(Me.lblWrto)
        Me.Controls.Add(Me.btnProfInvoice)
        Me.Controls.Add(Me.btnDelNote)
        Me.Controls.Add(Me.cboShipCosts)
        Me.Controls.Add(Me.cboShipWith)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.cboFreighter)
        Me.Controls.Add(Me.btnShipAdress)
        Me.Controls.Add(Me.cboREF_Type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.txtREF_n)
        Me.Controls.Add(Me.lblMach_ID)
        Me.Controls.Add(Me.txtMachine_n)
        Me.Controls.Add(Me.lblREF_n)
        Me.Controls.Add(Me.lblDate_d)
        Me.Controls.Add(Me.txtDate_d)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.lblPO)
        Me.Controls.Add(Me.txtPO_Ref)
        Me.Controls.Add(Me.lblFreighter)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.lblWeight)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.lblShipCosts)
        Me.Controls.Add(Me.lblDeli_d)
        Me.Controls.Add(Me.txtTermin)
        Me.Controls.Add(Me.txtShipAdress)
        Me.Controls.Add(Me.lblPrint_Rem)
        Me.Controls.Add(Me.txtPrint_Rem)
        Me.Controls.Add(Me.lblDateSent_d)
        Me.Controls.Add(Me.txtDateSent_d)
        Me.Controls.Add(Me.lblShipWith)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frmDeli"
        Me.Text = "Deli"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMach_ID As System.Windows.Forms.Label
    Friend WithEvents lblREF_n As System.Windows.Forms.Label
    Friend WithEvents lblDate_d As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents lblFreighter As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents lblShipCosts As System.Windows.Forms.Label
    Friend WithEvents lblDeli_d As System.Windows.Forms.Label
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents lblDateSent_d As System.Windows.Forms.Label
    Friend WithEvents lblShipWith As System.Windows.Forms.Label
    Friend WithEvents txtDate_d As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtShipAdress As System.Windows.Forms.TextBox
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents txtDateSent_d As System.Windows.Forms.TextBox
    Friend WithEvents cboREF_Type As BriteVan.clsComboBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents txtREF_n As System.Windows.Forms.TextBox
    Friend WithEvents btnShipAdress As System.Windows.Forms.Button
    Friend WithEvents cboFreighter As System.Windows.Forms.ComboBox
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cboShipWith As BriteVan.clsComboBox
    Friend WithEvents cboShipCosts As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelNote As System.Windows.Forms.Button
    Friend WithEvents btnProfInvoice As System.Windows.Forms.Button
    Friend WithEvents txtPO_Ref As System.Windows.Forms.TextBox
    Friend WithEvents txtTermin As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRMA_n As System.Windows.Forms.TextBox
    Friend WithEvents lblWrto As System.Windows.Forms.Label
    Friend WithEvents txtDeli_n As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMachine_n As System.Windows.Forms.TextBox
    Friend WithEvents cboWarehouse_To As BriteVan.clsComboBox
    Friend WithEvents btnDeliProbRep As System.Windows.Forms.Button
    Friend WithEvents btnInvoProbRep As System.Windows.Forms.Button
    Friend WithEvents btnReturnShipper As System.Windows.Forms.Button
    Friend WithEvents chkFinished As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
#End Region
End Class
