<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeli_ToCust
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblMach_ID As System.Windows.Forms.Label
    Friend WithEvents lblREF_n As System.Windows.Forms.Label
    Friend WithEvents lblREF_Type As System.Windows.Forms.Label
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents lblDate_d As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents lblPO_Ref As System.Windows.Forms.Label
    Friend WithEvents lblFreighter As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents lblShipCosts As System.Windows.Forms.Label
    Friend WithEvents lblDeli_d As System.Windows.Forms.Label
    Friend WithEvents lblShipAdress As System.Windows.Forms.Label
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents lblItem_n As System.Windows.Forms.Label
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblShip_d As System.Windows.Forms.Label
    Friend WithEvents lblShipWith As System.Windows.Forms.Label
    Friend WithEvents lblIntArt As System.Windows.Forms.Label
    Friend WithEvents lblIntVerf As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtMach_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtREF_n As System.Windows.Forms.TextBox
    Friend WithEvents txtREF_Type As System.Windows.Forms.TextBox
    Friend WithEvents txtActivity As System.Windows.Forms.TextBox
    Friend WithEvents txtDate_d As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents txtPO_Ref As System.Windows.Forms.TextBox
    Friend WithEvents txtFreighter As System.Windows.Forms.TextBox
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtShipCosts As System.Windows.Forms.TextBox
    Friend WithEvents txtDeli_d As System.Windows.Forms.TextBox
    Friend WithEvents txtShipAdress As System.Windows.Forms.TextBox
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents txtItem_n As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtShip_d As System.Windows.Forms.TextBox
    Friend WithEvents txtShipWith As System.Windows.Forms.TextBox
    Friend WithEvents txtIntArt As System.Windows.Forms.TextBox
    Friend WithEvents txtIntVerf As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblID = New System.Windows.Forms.Label()
        Me.lblMach_ID = New System.Windows.Forms.Label()
        Me.lblREF_n = New System.Windows.Forms.Label()
        Me.lblREF_Type = New System.Windows.Forms.Label()
        Me.lblActivity = New System.Windows.Forms.Label()
        Me.lblDate_d = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblPO = New System.Windows.Forms.Label()
        Me.lblPO_Ref = New System.Windows.Forms.Label()
        Me.lblFreighter = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.lblShipCosts = New System.Windows.Forms.Label()
        Me.lblDeli_d = New System.Windows.Forms.Label()
        Me.lblShipAdress = New System.Windows.Forms.Label()
        Me.lblPrint_Rem = New System.Windows.Forms.Label()
        Me.lblItem_n = New System.Windows.Forms.Label()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.lblShip_d = New System.Windows.Forms.Label()
        Me.lblShipWith = New System.Windows.Forms.Label()
        Me.lblIntArt = New System.Windows.Forms.Label()
        Me.lblIntVerf = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.txtMach_ID = New System.Windows.Forms.TextBox()
        Me.txtREF_n = New System.Windows.Forms.TextBox()
        Me.txtREF_Type = New System.Windows.Forms.TextBox()
        Me.txtActivity = New System.Windows.Forms.TextBox()
        Me.txtDate_d = New System.Windows.Forms.TextBox()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.txtPO_Ref = New System.Windows.Forms.TextBox()
        Me.txtFreighter = New System.Windows.Forms.TextBox()
        Me.txtSize = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.txtShipCosts = New System.Windows.Forms.TextBox()
        Me.txtDeli_d = New System.Windows.Forms.TextBox()
        Me.txtShipAdress = New System.Windows.Forms.TextBox()
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox()
        Me.txtItem_n = New System.Windows.Forms.TextBox()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.txtSN = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtShip_d = New System.Windows.Forms.TextBox()
        Me.txtShipWith = New System.Windows.Forms.TextBox()
        Me.txtIntArt = New System.Windows.Forms.TextBox()
        Me.txtIntVerf = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(8, 32)
        Me.lblID.Name = "lblID"
        Me.lblID.TabIndex = 2
        Me.lblID.Text = "ID"
        '
        'lblMach_ID
        '
        Me.lblMach_ID.Location = New System.Drawing.Point(8, 56)
        Me.lblMach_ID.Name = "lblMach_ID"
        Me.lblMach_ID.TabIndex = 4
        Me.lblMach_ID.Text = "Mach_ID"
        '
        'lblREF_n
        '
        Me.lblREF_n.Location = New System.Drawing.Point(8, 80)
        Me.lblREF_n.Name = "lblREF_n"
        Me.lblREF_n.TabIndex = 6
        Me.lblREF_n.Text = "REF_n"
        '
        'lblREF_Type
        '
        Me.lblREF_Type.Location = New System.Drawing.Point(8, 104)
        Me.lblREF_Type.Name = "lblREF_Type"
        Me.lblREF_Type.TabIndex = 8
        Me.lblREF_Type.Text = "REF_Type"
        '
        'lblActivity
        '
        Me.lblActivity.Location = New System.Drawing.Point(8, 128)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.TabIndex = 10
        Me.lblActivity.Text = "Activity"
        '
        'lblDate_d
        '
        Me.lblDate_d.Location = New System.Drawing.Point(8, 152)
        Me.lblDate_d.Name = "lblDate_d"
        Me.lblDate_d.TabIndex = 12
        Me.lblDate_d.Text = "Date_d"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(8, 176)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.TabIndex = 14
        Me.lblContact.Text = "Contact"
        '
        'lblPO
        '
        Me.lblPO.Location = New System.Drawing.Point(8, 200)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.TabIndex = 16
        Me.lblPO.Text = "PO"
        '
        'lblPO_Ref
        '
        Me.lblPO_Ref.Location = New System.Drawing.Point(8, 224)
        Me.lblPO_Ref.Name = "lblPO_Ref"
        Me.lblPO_Ref.TabIndex = 18
        Me.lblPO_Ref.Text = "PO_Ref"
        '
        'lblFreighter
        '
        Me.lblFreighter.Location = New System.Drawing.Point(8, 248)
        Me.lblFreighter.Name = "lblFreighter"
        Me.lblFreighter.TabIndex = 20
        Me.lblFreighter.Text = "Freighter"
        '
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(8, 272)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.TabIndex = 22
        Me.lblSize.Text = "Size"
        '
        'lblWeight
        '
        Me.lblWeight.Location = New System.Drawing.Point(8, 296)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.TabIndex = 24
        Me.lblWeight.Text = "Weight"
        '
        'lblShipCosts
        '
        Me.lblShipCosts.Location = New System.Drawing.Point(8, 320)
        Me.lblShipCosts.Name = "lblShipCosts"
        Me.lblShipCosts.TabIndex = 26
        Me.lblShipCosts.Text = "ShipCosts"
        '
        'lblDeli_d
        '
        Me.lblDeli_d.Location = New System.Drawing.Point(8, 344)
        Me.lblDeli_d.Name = "lblDeli_d"
        Me.lblDeli_d.TabIndex = 28
        Me.lblDeli_d.Text = "Deli_d"
        '
        'lblShipAdress
        '
        Me.lblShipAdress.Location = New System.Drawing.Point(8, 368)
        Me.lblShipAdress.Name = "lblShipAdress"
        Me.lblShipAdress.TabIndex = 30
        Me.lblShipAdress.Text = "ShipAdress"
        '
        'lblPrint_Rem
        '
        Me.lblPrint_Rem.Location = New System.Drawing.Point(8, 392)
        Me.lblPrint_Rem.Name = "lblPrint_Rem"
        Me.lblPrint_Rem.TabIndex = 32
        Me.lblPrint_Rem.Text = "Print_Rem"
        '
        'lblItem_n
        '
        Me.lblItem_n.Location = New System.Drawing.Point(8, 416)
        Me.lblItem_n.Name = "lblItem_n"
        Me.lblItem_n.TabIndex = 34
        Me.lblItem_n.Text = "Item_n"
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(8, 440)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.TabIndex = 36
        Me.lblDesc.Text = "Desc"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(8, 464)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.TabIndex = 38
        Me.lblSN.Text = "SN"
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(8, 488)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.TabIndex = 40
        Me.lblQty.Text = "Qty"
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(8, 512)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.TabIndex = 42
        Me.lblPrice.Text = "Price"
        '
        'lblShip_d
        '
        Me.lblShip_d.Location = New System.Drawing.Point(8, 536)
        Me.lblShip_d.Name = "lblShip_d"
        Me.lblShip_d.TabIndex = 44
        Me.lblShip_d.Text = "Ship_d"
        '
        'lblShipWith
        '
        Me.lblShipWith.Location = New System.Drawing.Point(8, 560)
        Me.lblShipWith.Name = "lblShipWith"
        Me.lblShipWith.TabIndex = 46
        Me.lblShipWith.Text = "ShipWith"
        '
        'lblIntArt
        '
        Me.lblIntArt.Location = New System.Drawing.Point(8, 584)
        Me.lblIntArt.Name = "lblIntArt"
        Me.lblIntArt.TabIndex = 48
        Me.lblIntArt.Text = "IntArt"
        '
        'lblIntVerf
        '
        Me.lblIntVerf.Location = New System.Drawing.Point(8, 608)
        Me.lblIntVerf.Name = "lblIntVerf"
        Me.lblIntVerf.TabIndex = 50
        Me.lblIntVerf.Text = "IntVerf"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(108, 32)
        Me.txtID.Name = "txtID"
        Me.txtID.TabIndex = 3
        Me.txtID.Text = ""
        '
        'txtMach_ID
        '
        Me.txtMach_ID.Location = New System.Drawing.Point(108, 56)
        Me.txtMach_ID.Name = "txtMach_ID"
        Me.txtMach_ID.TabIndex = 5
        Me.txtMach_ID.Text = ""
        '
        'txtREF_n
        '
        Me.txtREF_n.Location = New System.Drawing.Point(108, 80)
        Me.txtREF_n.MaxLength = 15
        Me.txtREF_n.Name = "txtREF_n"
        Me.txtREF_n.TabIndex = 7
        Me.txtREF_n.Text = ""
        '
        'txtREF_Type
        '
        Me.txtREF_Type.Location = New System.Drawing.Point(108, 104)
        Me.txtREF_Type.MaxLength = 2
        Me.txtREF_Type.Name = "txtREF_Type"
        Me.txtREF_Type.TabIndex = 9
        Me.txtREF_Type.Text = ""
        '
        'txtActivity
        '
        Me.txtActivity.Location = New System.Drawing.Point(108, 128)
        Me.txtActivity.MaxLength = 20
        Me.txtActivity.Name = "txtActivity"
        Me.txtActivity.TabIndex = 11
        Me.txtActivity.Text = ""
        '
        'txtDate_d
        '
        Me.txtDate_d.Location = New System.Drawing.Point(108, 152)
        Me.txtDate_d.Name = "txtDate_d"
        Me.txtDate_d.TabIndex = 13
        Me.txtDate_d.Text = ""
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(108, 176)
        Me.txtContact.MaxLength = 50
        Me.txtContact.Name = "txtContact"
        Me.txtContact.TabIndex = 15
        Me.txtContact.Text = ""
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(108, 200)
        Me.txtPO.MaxLength = 50
        Me.txtPO.Name = "txtPO"
        Me.txtPO.TabIndex = 17
        Me.txtPO.Text = ""
        '
        'txtPO_Ref
        '
        Me.txtPO_Ref.Location = New System.Drawing.Point(108, 224)
        Me.txtPO_Ref.MaxLength = 50
        Me.txtPO_Ref.Name = "txtPO_Ref"
        Me.txtPO_Ref.TabIndex = 19
        Me.txtPO_Ref.Text = ""
        '
        'txtFreighter
        '
        Me.txtFreighter.Location = New System.Drawing.Point(108, 248)
        Me.txtFreighter.MaxLength = 80
        Me.txtFreighter.Name = "txtFreighter"
        Me.txtFreighter.TabIndex = 21
        Me.txtFreighter.Text = ""
        '
        'txtSize
        '
        Me.txtSize.Location = New System.Drawing.Point(108, 272)
        Me.txtSize.MaxLength = 50
        Me.txtSize.Name = "txtSize"
        Me.txtSize.TabIndex = 23
        Me.txtSize.Text = ""
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(108, 296)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.TabIndex = 25
        Me.txtWeight.Text = ""
        '
        'txtShipCosts
        '
        Me.txtShipCosts.Location = New System.Drawing.Point(108, 320)
        Me.txtShipCosts.MaxLength = 30
        Me.txtShipCosts.Name = "txtShipCosts"
        Me.txtShipCosts.TabIndex = 27
        Me.txtShipCosts.Text = ""
        '
        'txtDeli_d
        '
        Me.txtDeli_d.Location = New System.Drawing.Point(108, 344)
        Me.txtDeli_d.Name = "txtDeli_d"
        Me.txtDeli_d.TabIndex = 29
        Me.txtDeli_d.Text = ""
        '
        'txtShipAdress
        '
        Me.txtShipAdress.Location = New System.Drawing.Point(108, 368)
        Me.txtShipAdress.MaxLength = 250
        Me.txtShipAdress.Name = "txtShipAdress"
        Me.txtShipAdress.TabIndex = 31
        Me.txtShipAdress.Text = ""
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(108, 392)
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.TabIndex = 33
        Me.txtPrint_Rem.Text = ""
        '
        'txtItem_n
        '
        Me.txtItem_n.Location = New System.Drawing.Point(108, 416)
        Me.txtItem_n.MaxLength = 16
        Me.txtItem_n.Name = "txtItem_n"
        Me.txtItem_n.TabIndex = 35
        Me.txtItem_n.Text = ""
        '
        'txtDesc
        '
        Me.txtDesc.Location = New System.Drawing.Point(108, 440)
        Me.txtDesc.MaxLength = 50
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.TabIndex = 37
        Me.txtDesc.Text = ""
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(108, 464)
        Me.txtSN.MaxLength = 50
        Me.txtSN.Name = "txtSN"
        Me.txtSN.TabIndex = 39
        Me.txtSN.Text = ""
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(108, 488)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.TabIndex = 41
        Me.txtQty.Text = ""
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(108, 512)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.TabIndex = 43
        Me.txtPrice.Text = ""
        '
        'txtShip_d
        '
        Me.txtShip_d.Location = New System.Drawing.Point(108, 536)
        Me.txtShip_d.Name = "txtShip_d"
        Me.txtShip_d.TabIndex = 45
        Me.txtShip_d.Text = ""
        '
        'txtShipWith
        '
        Me.txtShipWith.Location = New System.Drawing.Point(108, 560)
        Me.txtShipWith.MaxLength = 1
        Me.txtShipWith.Name = "txtShipWith"
        Me.txtShipWith.TabIndex = 47
        Me.txtShipWith.Text = ""
        '
        'txtIntArt
        '
        Me.txtIntArt.Location = New System.Drawing.Point(108, 584)
        Me.txtIntArt.MaxLength = 2
        Me.txtIntArt.Name = "txtIntArt"
        Me.txtIntArt.TabIndex = 49
        Me.txtIntArt.Text = ""
        '
        'txtIntVerf
        '
        Me.txtIntVerf.Location = New System.Drawing.Point(108, 608)
        Me.txtIntVerf.MaxLength = 6
        Me.txtIntVerf.Name = "txtIntVerf"
        Me.txtIntVerf.TabIndex = 51
        Me.txtIntVerf.Text = ""
        '
        'frmDeli_ToCust
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 746)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.lblMach_ID)
        Me.Controls.Add(Me.txtMach_ID)
        Me.Controls.Add(Me.lblREF_n)
        Me.Controls.Add(Me.txtREF_n)
        Me.Controls.Add(Me.lblREF_Type)
        Me.Controls.Add(Me.txtREF_Type)
        Me.Controls.Add(Me.lblActivity)
        Me.Controls.Add(Me.txtActivity)
        Me.Controls.Add(Me.lblDate_d)
        Me.Controls.Add(Me.txtDate_d)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.lblPO)
        Me.Controls.Add(Me.txtPO)
        Me.Controls.Add(Me.lblPO_Ref)
        Me.Controls.Add(Me.txtPO_Ref)
        Me.Controls.Add(Me.lblFreighter)
        Me.Controls.Add(Me.txtFreighter)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.lblWeight)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.lblShipCosts)
        Me.Controls.Add(Me.txtShipCosts)
        Me.Controls.Add(Me.lblDeli_d)
        Me.Controls.Add(Me.txtDeli_d)
        Me.Controls.Add(Me.lblShipAdress)
        Me.Controls.Add(Me.txtShipAdress)
        Me.Controls.Add(Me.lblPrint_Rem)
        Me.Controls.Add(Me.txtPrint_Rem)
        Me.Controls.Add(Me.lblItem_n)
        Me.Controls.Add(Me.txtItem_n)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.lblShip_d)
        Me.Controls.Add(Me.txtShip_d)
        Me.Controls.Add(Me.lblShipWith)
        Me.Controls.Add(Me.txtShipWith)
        Me.Controls.Add(Me.lblIntArt)
        Me.Controls.Add(Me.txtIntArt)
        Me.Controls.Add(Me.lblIntVerf)
        Me.Controls.Add(Me.txtIntVerf)
        Me.Name = "frmDeli_ToCust"
        Me.ResumeLayout(False)

    End Sub

End Class
