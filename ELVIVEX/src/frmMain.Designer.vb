<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdressen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVerkauf = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEinkauf = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStamm = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFenster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuArbeitsplatz = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuParameter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBeenden = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDuplikate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDokumente = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProjekte = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStunden = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTime = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSysteme = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPartsPreisKalk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLoanerPreisKalk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWarehouse = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCount = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScrap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSlowMover = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLoanList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIntransit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSample = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpdesk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderAck = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeli = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInvoice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCredit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIntrastat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRepair = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOEMRepair = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchMinMax = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReceive = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCustoms = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKen1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKen2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKen3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKen4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKen5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKen10 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKen11 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammAnre = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKenz = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammKenE = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammMaTy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammFSta = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammPArt = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammPMAr = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammLinks = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammEmailTexte = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammUser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammUsGr = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammMita = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammWrhs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammCurrency = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammIntrastatCountry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStammdatenSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuAdressen, Me.mnuMaterial, Me.mnuVerkauf, Me.mnuEinkauf, Me.mnuStamm, Me.mnuFenster, Me.mnuHilfe})
        Me.MenuStrip1.MdiWindowListItem = Me.mnuFenster
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArbeitsplatz, Me.mnuParameter, Me.mnuImportExcel, Me.mnuBeenden})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Text = "&File"
        Me.mnuArbeitsplatz.Name = "mnuArbeitsplatz"
        Me.mnuArbeitsplatz.Text = "Workstation phone prefix"
        Me.mnuArbeitsplatz.Tag = GetType(frmArbeitsplatz)
        Me.mnuParameter.Name = "mnuParameter"
        Me.mnuParameter.Text = "Parameter"
        Me.mnuParameter.Tag = GetType(frmParameter)
        Me.mnuImportExcel.Name = "mnuImportExcel"
        Me.mnuImportExcel.Text = "Excel address import"
        Me.mnuBeenden.Name = "mnuBeenden"
        Me.mnuBeenden.Text = "Exit"
        Me.mnuAdressen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDuplikate, Me.mnuDokumente, Me.mnuProjekte, Me.mnuStunden, Me.mnuTime})
        Me.mnuAdressen.Name = "mnuAdressen"
        Me.mnuAdressen.Text = "&Addresses"
        Me.mnuDuplikate.Name = "mnuDuplikate"
        Me.mnuDuplikate.Text = "Duplicate search"
        Me.mnuDuplikate.Tag = GetType(frmDuplikateSuchen)
        Me.mnuDokumente.Name = "mnuDokumente"
        Me.mnuDokumente.Text = "Documents"
        Me.mnuDokumente.Tag = GetType(frmDokumentSuchen)
        Me.mnuProjekte.Name = "mnuProjekte"
        Me.mnuProjekte.Text = "Projects"
        Me.mnuProjekte.Tag = GetType(frmProjektSuchen)
        Me.mnuStunden.Name = "mnuStunden"
        Me.mnuStunden.Text = "Hours"
        Me.mnuStunden.Tag = GetType(frmStundenSuchen)
        Me.mnuTime.Name = "mnuTime"
        Me.mnuTime.Text = "Service times"
        Me.mnuTime.Tag = GetType(frmTimeSuchen)
        Me.mnuMaterial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSysteme, Me.mnuPartsPreisKalk, Me.mnuLoanerPreisKalk, Me.mnuWarehouse, Me.mnuInventory, Me.mnuCount, Me.mnuScrap, Me.mnuSlowMover, Me.mnuLoanList, Me.mnuIntransit, Me.mnuSample})
        Me.mnuMaterial.Name = "mnuMaterial"
        Me.mnuMaterial.Text = "&Material"
        Me.mnuSysteme.Name = "mnuSysteme"
        Me.mnuSysteme.Text = "Systems"
        Me.mnuSysteme.Tag = GetType(frmSystemSuchen)
        Me.mnuPartsPreisKalk.Name = "mnuPartsPreisKalk"
        Me.mnuPartsPreisKalk.Text = "Parts list price calculation"
        Me.mnuPartsPreisKalk.Tag = GetType(frmPartsPreisKalk)
        Me.mnuLoanerPreisKalk.Name = "mnuLoanerPreisKalk"
        Me.mnuLoanerPreisKalk.Text = "Loaner price calculation"
        Me.mnuLoanerPreisKalk.Tag = GetType(frmLoanerPreisKalk)
        Me.mnuWarehouse.Name = "mnuWarehouse"
        Me.mnuWarehouse.Text = "Warehouse stock"
        Me.mnuWarehouse.Tag = GetType(frmWarehouseSuchen)
        Me.mnuInventory.Name = "mnuInventory"
        Me.mnuInventory.Text = "Inventory list"
        Me.mnuInventory.Tag = GetType(frmInventoryList)
        Me.mnuCount.Name = "mnuCount"
        Me.mnuCount.Text = "Count list"
        Me.mnuCount.Tag = GetType(frmCountList)
        Me.mnuScrap.Name = "mnuScrap"
        Me.mnuScrap.Text = "Scrap journal"
        Me.mnuScrap.Tag = GetType(frmScrapJournal)
        Me.mnuSlowMover.Name = "mnuSlowMover"
        Me.mnuSlowMover.Text = "Slow mover"
        Me.mnuSlowMover.Tag = GetType(frmSlowMover)
        Me.mnuLoanList.Name = "mnuLoanList"
        Me.mnuLoanList.Text = "Loaner list"
        Me.mnuLoanList.Tag = GetType(frmLoanList)
        Me.mnuIntransit.Name = "mnuIntransit"
        Me.mnuIntransit.Text = "Stock transfer"
        Me.mnuIntransit.Tag = GetType(frmIntransitSuchen)
        Me.mnuSample.Name = "mnuSample"
        Me.mnuSample.Text = "Samples"
        Me.mnuSample.Tag = GetType(frmSampleSuchen)
        Me.mnuVerkauf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpdesk, Me.mnuSO, Me.mnuOrderAck, Me.mnuDeli, Me.mnuInvoice, Me.mnuCredit, Me.mnuIntrastat, Me.mnuRepair, Me.mnuOEMRepair})
        Me.mnuVerkauf.Name = "mnuVerkauf"
        Me.mnuVerkauf.Text = "&Sales"
        Me.mnuHelpdesk.Name = "mnuHelpdesk"
        Me.mnuHelpdesk.Text = "Helpdesk call"
        Me.mnuHelpdesk.Tag = GetType(frmHelpdesk)
        Me.mnuSO.Name = "mnuSO"
        Me.mnuSO.Text = "Service orders"
        Me.mnuSO.Tag = GetType(frmSOSuchen)
        Me.mnuOrderAck.Name = "mnuOrderAck"
        Me.mnuOrderAck.Text = "Order acknowledgements"
        Me.mnuOrderAck.Tag = GetType(frmOrderAckSuchen)
        Me.mnuDeli.Name = "mnuDeli"
        Me.mnuDeli.Text = "Delivery notes"
        Me.mnuDeli.Tag = GetType(frmDeliSuchen)
        Me.mnuInvoice.Name = "mnuInvoice"
        Me.mnuInvoice.Text = "Invoices"
        Me.mnuInvoice.Tag = GetType(frmInvoiceSuchen)
        Me.mnuCredit.Name = "mnuCredit"
        Me.mnuCredit.Text = "Credit notes"
        Me.mnuCredit.Tag = GetType(frmCreditSuchen)
        Me.mnuIntrastat.Name = "mnuIntrastat"
        Me.mnuIntrastat.Text = "Intrastat"
        Me.mnuIntrastat.Tag = GetType(frmIntrastat)
        Me.mnuRepair.Name = "mnuRepair"
        Me.mnuRepair.Text = "Repair shipments"
        Me.mnuRepair.Tag = GetType(frmRepair)
        Me.mnuOEMRepair.Name = "mnuOEMRepair"
        Me.mnuOEMRepair.Text = "OEM repair list"
        Me.mnuOEMRepair.Tag = GetType(frmOEMRepairList)
        Me.mnuEinkauf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPurchase, Me.mnuPurchMinMax, Me.mnuReceive, Me.mnuCustoms})
        Me.mnuEinkauf.Name = "mnuEinkauf"
        Me.mnuEinkauf.Text = "&Purchasing"
        Me.mnuPurchase.Name = "mnuPurchase"
        Me.mnuPurchase.Text = "Purchase orders"
        Me.mnuPurchase.Tag = GetType(frmPurchaseSuchen)
        Me.mnuPurchMinMax.Name = "mnuPurchMinMax"
        Me.mnuPurchMinMax.Text = "Reorder proposals"
        Me.mnuPurchMinMax.Tag = GetType(frmPurchMinMax)
        Me.mnuReceive.Name = "mnuReceive"
        Me.mnuReceive.Text = "Goods receipt"
        Me.mnuReceive.Tag = GetType(frmReceiveSuchen)
        Me.mnuCustoms.Name = "mnuCustoms"
        Me.mnuCustoms.Text = "Customs clearance"
        Me.mnuCustoms.Tag = GetType(frmCustomsSuchen)
        Me.mnuStamm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStammKen1, Me.mnuStammKen2, Me.mnuStammKen3, Me.mnuStammKen4, Me.mnuStammKen5, Me.mnuStammKen10, Me.mnuStammKen11, Me.mnuStammAnre, Me.mnuStammKenz, Me.mnuStammKenE, Me.mnuStammMaTy, Me.mnuStammFSta, Me.mnuStammPArt, Me.mnuStammPMAr, Me.mnuStammLinks, Me.mnuStammEmailTexte, Me.mnuStammUser, Me.mnuStammUsGr, Me.mnuStammMita, Me.mnuStammWrhs, Me.mnuStammCurrency, Me.mnuStammIntrastatCountry, Me.mnuStammdatenSelect})
        Me.mnuStamm.Name = "mnuStamm"
        Me.mnuStamm.Text = "&Master data"
        Me.mnuStammKen1.Name = "mnuStammKen1"
        Me.mnuStammKen1.Text = "Ken1"
        Me.mnuStammKen1.Tag = "Ken1"
        Me.mnuStammKen2.Name = "mnuStammKen2"
        Me.mnuStammKen2.Text = "Ken2"
        Me.mnuStammKen2.Tag = "Ken2"
        Me.mnuStammKen3.Name = "mnuStammKen3"
        Me.mnuStammKen3.Text = "Ken3"
        Me.mnuStammKen3.Tag = "Ken3"
        Me.mnuStammKen4.Name = "mnuStammKen4"
        Me.mnuStammKen4.Text = "Ken4"
        Me.mnuStammKen4.Tag = "Ken4"
        Me.mnuStammKen5.Name = "mnuStammKen5"
        Me.mnuStammKen5.Text = "Ken5"
        Me.mnuStammKen5.Tag = "Ken5"
        Me.mnuStammKen10.Name = "mnuStammKen10"
        Me.mnuStammKen10.Text = "Ken10"
        Me.mnuStammKen10.Tag = "Ke10"
        Me.mnuStammKen11.Name = "mnuStammKen11"
        Me.mnuStammKen11.Text = "Ken11"
        Me.mnuStammKen11.Tag = "Ke11"
        Me.mnuStammAnre.Name = "mnuStammAnre"
        Me.mnuStammAnre.Text = "Salutations"
        Me.mnuStammAnre.Tag = "Anre"
        Me.mnuStammKenz.Name = "mnuStammKenz"
        Me.mnuStammKenz.Text = "Criteria"
        Me.mnuStammKenz.Tag = "Kenz"
        Me.mnuStammKenE.Name = "mnuStammKenE"
        Me.mnuStammKenE.Text = "E-mail criteria"
        Me.mnuStammKenE.Tag = "KenE"
        Me.mnuStammMaTy.Name = "mnuStammMaTy"
        Me.mnuStammMaTy.Text = "Machine types"
        Me.mnuStammMaTy.Tag = "MaTy"
        Me.mnuStammFSta.Name = "mnuStammFSta"
        Me.mnuStammFSta.Text = "Quote status"
        Me.mnuStammFSta.Tag = "FSta"
        Me.mnuStammPArt.Name = "mnuStammPArt"
        Me.mnuStammPArt.Text = "Project types"
        Me.mnuStammPArt.Tag = "PArt"
        Me.mnuStammPMAr.Name = "mnuStammPMAr"
        Me.mnuStammPMAr.Text = "Project work types"
        Me.mnuStammPMAr.Tag = "PMAr"
        Me.mnuStammLinks.Name = "mnuStammLinks"
        Me.mnuStammLinks.Text = "Links"
        Me.mnuStammLinks.Tag = "Links"
        Me.mnuStammEmailTexte.Name = "mnuStammEmailTexte"
        Me.mnuStammEmailTexte.Text = "E-mail texts"
        Me.mnuStammEmailTexte.Tag = "EmailTexte"
        Me.mnuStammUser.Name = "mnuStammUser"
        Me.mnuStammUser.Text = "Users"
        Me.mnuStammUser.Tag = "User"
        Me.mnuStammUsGr.Name = "mnuStammUsGr"
        Me.mnuStammUsGr.Text = "User groups"
        Me.mnuStammUsGr.Tag = "UsGr"
        Me.mnuStammMita.Name = "mnuStammMita"
        Me.mnuStammMita.Text = "Employees"
        Me.mnuStammMita.Tag = "Mita"
        Me.mnuStammWrhs.Name = "mnuStammWrhs"
        Me.mnuStammWrhs.Text = "Warehouses"
        Me.mnuStammWrhs.Tag = "Wrhs"
        Me.mnuStammCurrency.Name = "mnuStammCurrency"
        Me.mnuStammCurrency.Text = "Currencies"
        Me.mnuStammCurrency.Tag = "Currency"
        Me.mnuStammIntrastatCountry.Name = "mnuStammIntrastatCountry"
        Me.mnuStammIntrastatCountry.Text = "Intrastat countries"
        Me.mnuStammIntrastatCountry.Tag = "IntrastatCountry"
        Me.mnuStammdatenSelect.Name = "mnuStammdatenSelect"
        Me.mnuStammdatenSelect.Text = "Master data lists"
        Me.mnuStammdatenSelect.Tag = GetType(frmStammdatenSelect)
        Me.mnuFenster.Name = "mnuFenster"
        Me.mnuFenster.Text = "&Window"
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Text = "&?"
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Text = "About"
        Me.mnuAbout.Tag = GetType(frmAbout)
        Me.ClientSize = New System.Drawing.Size(1024, 740)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "ELVIVEX"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdressen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerkauf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEinkauf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFenster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArbeitsplatz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuParameter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDuplikate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDokumente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProjekte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStunden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSysteme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPartsPreisKalk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoanerPreisKalk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWarehouse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuScrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlowMover As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoanList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIntransit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSample As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpdesk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrderAck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCredit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIntrastat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRepair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOEMRepair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPurchMinMax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReceive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustoms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKen1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKen2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKen3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKen4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKen5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKen10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKen11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammAnre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKenz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammKenE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammMaTy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammFSta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammPArt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammPMAr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammLinks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammEmailTexte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammUsGr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammMita As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammWrhs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammCurrency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammIntrastatCountry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStammdatenSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
End Class
