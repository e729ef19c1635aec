''' <summary>
''' The MDI parent: opens the client named DefaultClient in the settings, holds frmStart and the menu of
''' the forms that no other form opens (each entry's Tag names its form or list type).
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SetBenutzerrechte runs only when OpenDB returns True. If the client cannot be opened, no
        ' menu entry is disabled here.
        If OpenDB(Me, System.Configuration.ConfigurationManager.AppSettings("DefaultClient")) Then SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Disables the menu entries whose right the user lacks, as frmStart does with its links.
    ''' </summary>
    Public Sub SetBenutzerrechte()
        ' Each right key guards a group of menu entries, and one missing right disables the whole
        ' group. Entries are only ever disabled here, never enabled again, so a second call cannot
        ' restore an entry switched off earlier.
        If Not blnGetRecht("KundR") Then
            Me.mnuDuplikate.Enabled = False
        End If
        If Not blnGetRecht("DoksRW") Then
            Me.mnuDokumente.Enabled = False
        End If
        If Not blnGetRecht("ProjR") Then
            Me.mnuProjekte.Enabled = False
        End If
        ' One right covers both the hours entry and the time entry.
        If Not blnGetRecht("StunA") Then
            Me.mnuStunden.Enabled = False
            Me.mnuTime.Enabled = False
        End If
        If Not blnGetRecht("ParaRW") Then
            Me.mnuParameter.Enabled = False
        End If
        If Not blnGetRecht("TPartR") Then
            ' Systems and parts price calculation share the parts right.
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
        ' Helpdesk, order acknowledgement, delivery, invoice, credit and Intrastat all hang on the
        ' order right.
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

    Private Sub mnuChild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDuplikate.Click, mnuDokumente.Click, mnuProjekte.Click, mnuStunden.Click, _
        mnuTime.Click, mnuSysteme.Click, mnuPartsPreisKalk.Click, mnuLoanerPreisKalk.Click, _
        mnuWarehouse.Click, mnuInventory.Click, mnuCount.Click, mnuScrap.Click, _
        mnuSlowMover.Click, mnuLoanList.Click, mnuIntransit.Click, mnuSample.Click, _
        mnuHelpdesk.Click, mnuSO.Click, mnuOrderAck.Click, mnuDeli.Click, _
        mnuInvoice.Click, mnuCredit.Click, mnuIntrastat.Click, mnuRepair.Click, _
        mnuOEMRepair.Click, mnuPurchase.Click, mnuPurchMinMax.Click, mnuReceive.Click, _
        mnuCustoms.Click, mnuStammdatenSelect.Click
        ' Tag is passed late-bound to the single-argument CreateInstance, so each handled entry's
        ' Tag must hold the Type of a Form with a public parameterless constructor. Anything else
        ' fails at run time.
        Dim Form1 As Form = Activator.CreateInstance(sender.Tag)
        ' Every click builds a new instance, so repeated clicks open several copies of the same
        ' child window.
        Form1.MdiParent = Me
        Form1.Show()
    End Sub

    Private Sub mnuDialog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuArbeitsplatz.Click, mnuParameter.Click, mnuAbout.Click
        ' Shown modal without an MDI parent, so the main window waits until the dialog closes.
        Dim Form1 As Form = Activator.CreateInstance(sender.Tag)
        Form1.ShowDialog()
    End Sub

    Private Sub mnuStamm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStammKen1.Click, mnuStammKen2.Click, mnuStammKen3.Click, mnuStammKen4.Click, _
        mnuStammKen5.Click, mnuStammKen10.Click, mnuStammKen11.Click, mnuStammAnre.Click, _
        mnuStammKenz.Click, mnuStammKenE.Click, mnuStammMaTy.Click, mnuStammFSta.Click, _
        mnuStammPArt.Click, mnuStammPMAr.Click, mnuStammLinks.Click, mnuStammEmailTexte.Click, _
        mnuStammUser.Click, mnuStammUsGr.Click, mnuStammMita.Click, mnuStammWrhs.Click, _
        mnuStammCurrency.Click, mnuStammIntrastatCountry.Click
        ' One frmStammdaten class serves every master data entry. The entry's Tag chooses the list
        ' through strType, which is set before Show.
        Dim Form1 As New frmStammdaten
        Form1.MdiParent = Me
        Form1.strType = sender.Tag
        Form1.Show()
    End Sub

    Private Sub mnuImportExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImportExcel.Click
        Dim dlgFile As New OpenFileDialog
        ' The filter accepts both the newer and the older Excel workbook extensions.
        dlgFile.Filter = "Excel (*.xlsx;*.xls)|*.xlsx;*.xls"
        ' Cancelling the file dialog stops before frmImportExcel is created.
        If dlgFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Form1 As New frmImportExcel
        ' The chosen path is handed over before the import dialog is shown modally.
        Form1.strFile = dlgFile.FileName
        Form1.ShowDialog()
    End Sub

    Private Sub mnuBeenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBeenden.Click
        ' Closing the MDI parent also closes all of its open child forms.
        Me.Close()
    End Sub
End Class
