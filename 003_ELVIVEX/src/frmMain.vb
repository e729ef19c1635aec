''' <summary>
''' The MDI parent: opens the client named DefaultClient in the settings, holds frmStart and the menu of
''' the forms that no other form opens.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OpenDB(Me, System.Configuration.ConfigurationManager.AppSettings("DefaultClient")) Then SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Disables the menu entries whose right the user lacks, as frmStart does with its links.
    ''' </summary>
    Public Sub SetBenutzerrechte()
        If Not blnGetRecht("KundR") Then
            Me.mnuDuplikate.Enabled = False
        End If
        If Not blnGetRecht("DoksRW") Then
            Me.mnuDokumente.Enabled = False
        End If
        If Not blnGetRecht("ProjR") Then
            Me.mnuProjekte.Enabled = False
        End If
        If Not blnGetRecht("StunA") Then
            Me.mnuStunden.Enabled = False
            Me.mnuTime.Enabled = False
        End If
        If Not blnGetRecht("ParaRW") Then
            Me.mnuParameter.Enabled = False
        End If
        If Not blnGetRecht("TPartR") Then
            Me.mnuSysteme.Enabled = False
            Me.mnuPartsPreisKalk.Enabled = False
        End If
        If Not blnGetRecht("LoanerR") Then
            Me.mnuLoanerPreisKalk.Enabled = False
            Me.mnuLoanList.Enabled = False
        End If
        If Not blnGetRecht("WarehousR") Then
            Me.mnuWarehouse.Enabled = False
            Me.mnuInventory.Enabled = False
            Me.mnuCount.Enabled = False
            Me.mnuScrap.Enabled = False
            Me.mnuSlowMover.Enabled = False
        End If
        If Not blnGetRecht("InransitR") Then
            Me.mnuIntransit.Enabled = False
        End If
        If Not blnGetRecht("SampleR") Then
            Me.mnuSample.Enabled = False
        End If
        If Not blnGetRecht("OrderR") Then
            Me.mnuHelpdesk.Enabled = False
            Me.mnuOrderAck.Enabled = False
            Me.mnuDeli.Enabled = False
            Me.mnuInvoice.Enabled = False
            Me.mnuCredit.Enabled = False
            Me.mnuIntrastat.Enabled = False
        End If
        If Not blnGetRecht("SOrderR") Then
            Me.mnuSO.Enabled = False
        End If
        If Not blnGetRecht("ShipmentR") Then
            Me.mnuRepair.Enabled = False
            Me.mnuOEMRepair.Enabled = False
        End If
        If Not blnGetRecht("PurchaseR") Then
            Me.mnuPurchase.Enabled = False
            Me.mnuPurchMinMax.Enabled = False
            Me.mnuCustoms.Enabled = False
        End If
        If Not blnGetRecht("ReceiveR") Then
            Me.mnuReceive.Enabled = False
        End If
        If Not blnGetRecht("KundRW") Then
            Me.mnuImportExcel.Enabled = False
        End If
    End Sub

    Private Sub ShowChild(ByVal frm As Form)
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub ShowStammdaten(ByVal strType As String)
        Dim Form1 As New frmStammdaten
        Form1.MdiParent = Me
        Form1.strType = strType
        Form1.Show()
    End Sub

    Private Sub mnuDuplikate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDuplikate.Click
        ShowChild(New frmDuplikateSuchen)
    End Sub

    Private Sub mnuDokumente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDokumente.Click
        ShowChild(New frmDokumentSuchen)
    End Sub

    Private Sub mnuProjekte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProjekte.Click
        ShowChild(New frmProjektSuchen)
    End Sub

    Private Sub mnuStunden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStunden.Click
        ShowChild(New frmStundenSuchen)
    End Sub

    Private Sub mnuTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTime.Click
        ShowChild(New frmTimeSuchen)
    End Sub

    Private Sub mnuSysteme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSysteme.Click
        ShowChild(New frmSystemSuchen)
    End Sub

    Private Sub mnuPartsPreisKalk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPartsPreisKalk.Click
        ShowChild(New frmPartsPreisKalk)
    End Sub

    Private Sub mnuLoanerPreisKalk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLoanerPreisKalk.Click
        ShowChild(New frmLoanerPreisKalk)
    End Sub

    Private Sub mnuWarehouse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWarehouse.Click
        ShowChild(New frmWarehouseSuchen)
    End Sub

    Private Sub mnuInventory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInventory.Click
        ShowChild(New frmInventoryList)
    End Sub

    Private Sub mnuCount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCount.Click
        ShowChild(New frmCountList)
    End Sub

    Private Sub mnuScrap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuScrap.Click
        ShowChild(New frmScrapJournal)
    End Sub

    Private Sub mnuSlowMover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSlowMover.Click
        ShowChild(New frmSlowMover)
    End Sub

    Private Sub mnuLoanList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLoanList.Click
        ShowChild(New frmLoanList)
    End Sub

    Private Sub mnuIntransit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIntransit.Click
        ShowChild(New frmIntransitSuchen)
    End Sub

    Private Sub mnuSample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSample.Click
        ShowChild(New frmSampleSuchen)
    End Sub

    Private Sub mnuHelpdesk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelpdesk.Click
        ShowChild(New frmHelpdesk)
    End Sub

    Private Sub mnuSO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSO.Click
        ShowChild(New frmSOSuchen)
    End Sub

    Private Sub mnuOrderAck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOrderAck.Click
        ShowChild(New frmOrderAckSuchen)
    End Sub

    Private Sub mnuDeli_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeli.Click
        ShowChild(New frmDeliSuchen)
    End Sub

    Private Sub mnuInvoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInvoice.Click
        ShowChild(New frmInvoiceSuchen)
    End Sub

    Private Sub mnuCredit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCredit.Click
        ShowChild(New frmCreditSuchen)
    End Sub

    Private Sub mnuIntrastat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIntrastat.Click
        ShowChild(New frmIntrastat)
    End Sub

    Private Sub mnuRepair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRepair.Click
        ShowChild(New frmRepair)
    End Sub

    Private Sub mnuOEMRepair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOEMRepair.Click
        ShowChild(New frmOEMRepairList)
    End Sub

    Private Sub mnuPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPurchase.Click
        ShowChild(New frmPurchaseSuchen)
    End Sub

    Private Sub mnuPurchMinMax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPurchMinMax.Click
        ShowChild(New frmPurchMinMax)
    End Sub

    Private Sub mnuReceive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReceive.Click
        ShowChild(New frmReceiveSuchen)
    End Sub

    Private Sub mnuCustoms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCustoms.Click
        ShowChild(New frmCustomsSuchen)
    End Sub

    Private Sub mnuStammdatenSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammdatenSelect.Click
        ShowChild(New frmStammdatenSelect)
    End Sub

    Private Sub mnuArbeitsplatz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuArbeitsplatz.Click
        Dim Form1 As New frmArbeitsplatz
        Form1.ShowDialog()
    End Sub

    Private Sub mnuParameter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuParameter.Click
        Dim Form1 As New frmParameter
        Form1.ShowDialog()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim Form1 As New frmAbout
        Form1.ShowDialog()
    End Sub

    Private Sub mnuStammKen1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen1.Click
        ShowStammdaten("Ken1")
    End Sub

    Private Sub mnuStammKen2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen2.Click
        ShowStammdaten("Ken2")
    End Sub

    Private Sub mnuStammKen3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen3.Click
        ShowStammdaten("Ken3")
    End Sub

    Private Sub mnuStammKen4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen4.Click
        ShowStammdaten("Ken4")
    End Sub

    Private Sub mnuStammKen5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen5.Click
        ShowStammdaten("Ken5")
    End Sub

    Private Sub mnuStammKen10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen10.Click
        ' The list's PrgType is Ke10, as frmKunde and the menu text read it.
        ShowStammdaten("Ke10")
    End Sub

    Private Sub mnuStammKen11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen11.Click
        ShowStammdaten("Ke11")
    End Sub

    Private Sub mnuStammAnre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammAnre.Click
        ShowStammdaten("Anre")
    End Sub

    Private Sub mnuStammKenz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKenz.Click
        ShowStammdaten("Kenz")
    End Sub

    Private Sub mnuStammKenE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKenE.Click
        ShowStammdaten("KenE")
    End Sub

    Private Sub mnuStammMaTy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammMaTy.Click
        ShowStammdaten("MaTy")
    End Sub

    Private Sub mnuStammFSta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammFSta.Click
        ShowStammdaten("FSta")
    End Sub

    Private Sub mnuStammPArt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammPArt.Click
        ShowStammdaten("PArt")
    End Sub

    Private Sub mnuStammPMAr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammPMAr.Click
        ShowStammdaten("PMAr")
    End Sub

    Private Sub mnuStammLinks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammLinks.Click
        ShowStammdaten("Links")
    End Sub

    Private Sub mnuStammEmailTexte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammEmailTexte.Click
        ShowStammdaten("EmailTexte")
    End Sub

    Private Sub mnuStammUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammUser.Click
        ShowStammdaten("User")
    End Sub

    Private Sub mnuStammUsGr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammUsGr.Click
        ShowStammdaten("UsGr")
    End Sub

    Private Sub mnuStammMita_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammMita.Click
        ShowStammdaten("Mita")
    End Sub

    Private Sub mnuStammWrhs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammWrhs.Click
        ShowStammdaten("Wrhs")
    End Sub

    Private Sub mnuStammCurrency_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammCurrency.Click
        ShowStammdaten("Currency")
    End Sub

    Private Sub mnuStammIntrastatCountry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammIntrastatCountry.Click
        ShowStammdaten("IntrastatCountry")
    End Sub

    Private Sub mnuImportExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImportExcel.Click
        Dim dlgFile As New OpenFileDialog
        dlgFile.Filter = "Excel (*.xlsx;*.xls)|*.xlsx;*.xls"
        If dlgFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Form1 As New frmImportExcel
        Form1.strFile = dlgFile.FileName
        Form1.ShowDialog()
    End Sub

    Private Sub mnuBeenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBeenden.Click
        Me.Close()
    End Sub
End Class
