Partial Class frmPart
    Inherits System.Windows.Forms.Form

    Public intID As Integer
    Friend WithEvents txtSlowMover_U As System.Windows.Forms.TextBox
    Friend WithEvents txtSlowMover_d As System.Windows.Forms.TextBox
    Friend WithEvents pagPic As System.Windows.Forms.TabPage
    Friend WithEvents btnPic As System.Windows.Forms.Button
    Friend WithEvents txtPic As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDescLong As System.Windows.Forms.RichTextBox
    Friend WithEvents picPicture As System.Windows.Forms.PictureBox
    Friend WithEvents chkProdukt As System.Windows.Forms.CheckBox
    Friend WithEvents btnOptional As System.Windows.Forms.Button
    Friend WithEvents btnBOMNeu As System.Windows.Forms.Button
    Friend WithEvents btnBOMBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnBOMLoeschen As System.Windows.Forms.Button
    Public intCheck As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblPART_n As System.Windows.Forms.Label
    Friend WithEvents lblCross_n As System.Windows.Forms.Label
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents txtPART_n As System.Windows.Forms.TextBox
    Friend WithEvents txtCross_n As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLISTPRICE As System.Windows.Forms.Label
    Friend WithEvents txtLISTPRICE As System.Windows.Forms.TextBox
    Friend WithEvents lblContractPrice As System.Windows.Forms.Label
    Friend WithEvents txtContractPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblExchangePrice As System.Windows.Forms.Label
    Friend WithEvents txtExchangePrice As System.Windows.Forms.TextBox
    Friend WithEvents lblLoanerPrice As System.Windows.Forms.Label
    Friend WithEvents txtLoanerPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblRepairPrice As System.Windows.Forms.Label
    Friend WithEvents txtRepairPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtListP_d As System.Windows.Forms.TextBox
    Friend WithEvents txtExchangeP_d As System.Windows.Forms.TextBox
    Friend WithEvents txtLoanerP_d As System.Windows.Forms.TextBox
    Friend WithEvents txtRepairP_d As System.Windows.Forms.TextBox
    Friend WithEvents txtContractP_d As System.Windows.Forms.TextBox
    Friend WithEvents txtListP_U As System.Windows.Forms.TextBox
    Friend WithEvents txtExchangeP_U As System.Windows.Forms.TextBox
    Friend WithEvents txtLoanerP_U As System.Windows.Forms.TextBox
    Friend WithEvents txtRepairP_U As System.Windows.Forms.TextBox
    Friend WithEvents txtContractP_U As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtLastStdCost As System.Windows.Forms.TextBox
    Friend WithEvents txtAveCost As System.Windows.Forms.TextBox
    Friend WithEvents lblFactor As System.Windows.Forms.Label
    Friend WithEvents grdParents As BriteVan.clsDatagrid
    Friend WithEvents grdDesc As BriteVan.clsDatagrid
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPopUp As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSysNew As System.Windows.Forms.Button
    Friend WithEvents btnSysEdit As System.Windows.Forms.Button
    Friend WithEvents btnSysDel As System.Windows.Forms.Button
    Friend WithEvents grdDetail As BriteVan.clsDatagrid
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSlowMover As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompPart As System.Windows.Forms.CheckBox
    Friend WithEvents chkContractItem As System.Windows.Forms.CheckBox
    Friend WithEvents chkConsumable As System.Windows.Forms.CheckBox
    Friend WithEvents lblCheckBox As System.Windows.Forms.Label
    Friend WithEvents lblConsumable As System.Windows.Forms.Label
    Friend WithEvents lblContractItem As System.Windows.Forms.Label
    Friend WithEvents lblCompPart As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCustValdef As System.Windows.Forms.Label
    Friend WithEvents txtCustValdef As System.Windows.Forms.TextBox
    Friend WithEvents lblCustValfunct As System.Windows.Forms.Label
    Friend WithEvents txtCustValfunct As System.Windows.Forms.TextBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblZollBeschreibung As System.Windows.Forms.Label
    Friend WithEvents txtCustValDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtCusttarif_n As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBook As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptics As System.Windows.Forms.CheckBox
    Friend WithEvents chkDangergood As System.Windows.Forms.CheckBox
    Friend WithEvents lblOptics As System.Windows.Forms.Label
    Friend WithEvents lblBook As System.Windows.Forms.Label
    Friend WithEvents lblPack_Unit As System.Windows.Forms.Label
    Friend WithEvents txtPack_Unit As System.Windows.Forms.TextBox
    Friend WithEvents lblPack_unit_qty As System.Windows.Forms.Label
    Friend WithEvents txtPack_unit_qty As System.Windows.Forms.TextBox
    Friend WithEvents lblNetweight As System.Windows.Forms.Label
    Friend WithEvents txtNetweight As System.Windows.Forms.TextBox
    Friend WithEvents lblDangergood As System.Windows.Forms.Label
    Friend WithEvents lblVendorMemo As System.Windows.Forms.Label
    Friend WithEvents txtVendorMemo As System.Windows.Forms.TextBox
    Friend WithEvents lblKD_NR As System.Windows.Forms.Label
    Friend WithEvents cboVend As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCountryOrigin As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtCostFC As System.Windows.Forms.TextBox
    Friend WithEvents txtExchangeCostFC As System.Windows.Forms.TextBox
    Friend WithEvents txtLoanerCostFC As System.Windows.Forms.TextBox
    Friend WithEvents txtExchangeCost As System.Windows.Forms.TextBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents txtRepairCostFC As System.Windows.Forms.TextBox
    Friend WithEvents txtLoanerCost As System.Windows.Forms.TextBox
    Friend WithEvents txtRepairCost As System.Windows.Forms.TextBox
    Friend WithEvents btnCustTarifSearch As System.Windows.Forms.Button
    Friend WithEvents txtContractCostFC As System.Windows.Forms.TextBox
    Friend WithEvents txtContractCost As System.Windows.Forms.TextBox
    Friend WithEvents grdXLPurch As BriteVan.clsDatagrid
    Friend WithEvents grdPartPurch As BriteVan.clsDatagrid
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents grdXLRec As BriteVan.clsDatagrid
    Friend WithEvents grdPartsRec As BriteVan.clsDatagrid
    Friend WithEvents grdScrap As BriteVan.clsDatagrid
    Friend WithEvents grdTotalShip As BriteVan.clsDatagrid
    Friend WithEvents grdIntransit As BriteVan.clsDatagrid
    Friend WithEvents grdCreditNotes As BriteVan.clsDatagrid
    Friend WithEvents grdQuote As BriteVan.clsDatagrid
    Friend WithEvents grdOrder As BriteVan.clsDatagrid
    Friend WithEvents grdLoans As BriteVan.clsDatagrid
    Friend WithEvents grdWarehouse As BriteVan.clsDatagrid
    Friend WithEvents chkListP_c As System.Windows.Forms.CheckBox
    Friend WithEvents chkExchangeP_c As System.Windows.Forms.CheckBox
    Friend WithEvents chkLoanerP_c As System.Windows.Forms.CheckBox
    Friend WithEvents chkRepairP_c As System.Windows.Forms.CheckBox
    Friend WithEvents chkContractP_c As System.Windows.Forms.CheckBox
    Friend WithEvents btnFactor As System.Windows.Forms.Button
    Friend WithEvents chkOtherCost As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtSales_memo As System.Windows.Forms.TextBox
    Friend WithEvents txtFactor As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenLink As System.Windows.Forms.Button
    Friend WithEvents grpVendor As System.Windows.Forms.GroupBox
    Friend WithEvents txtContractCostFC80 As System.Windows.Forms.TextBox
    Friend WithEvents txtExchangeCostFC80 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoanerCostFC80 As System.Windows.Forms.TextBox
    Friend WithEvents txtRepairCostFC80 As System.Windows.Forms.TextBox
    Friend WithEvents txtCostFC80 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtCurrency2 As System.Windows.Forms.TextBox
    Friend WithEvents btnRecalcAve As System.Windows.Forms.Button
    Friend WithEvents btnEditPart_n As System.Windows.Forms.Button
End Class
