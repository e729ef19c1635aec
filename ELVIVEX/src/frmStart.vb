' Serves as the start screen inside the MDI main window, with a link and a matching picture for
' each area of the program. On load the form is maximized and links are disabled when the current
' user lacks the matching right, as reported by blnGetRecht. Search and entry links each create a
' new form instance, place it in this form's MDI container and show it without blocking, while
' parameters, statistics, Outlook import and replication open as modal dialogs that are disposed
' afterwards. Each picture click forwards to a link's PerformClick, so the link handler holds the
' only logic. The client link closes every open child, lets the user pick a database and reapplies
' rights on the main form.
Imports System.Data.OleDb
Imports BriteVan

Public Class frmStart

  ''' <summary>
  ''' Load runs before the form is first shown, so the rights check below takes effect before the
  ''' user can click any link.
  ''' </summary>
  Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.WindowState = FormWindowState.Maximized

    SetBenutzerrechte()

  End Sub

  ''' <summary>
  ''' Each right is checked on its own and can only disable links, never re-enable them, so allowed
  ''' links keep their designer state. KundR alone gates three links (search, new, tree). The
  ''' follow-up, parameter, Outlook, replication and lnkSearch links have no check here and stay
  ''' enabled whatever the rights.
  ''' </summary>
  Private Sub SetBenutzerrechte()
    If Not blnGetRecht("AuswEx") Then
      Me.lnkStatistik.Enabled = False
    End If
    If Not blnGetRecht("KundR") Then
      Me.lnkSuchen.Enabled = False
      Me.lnkNeu.Enabled = False
      Me.lnkBaum.Enabled = False
    End If
    If Not blnGetRecht("QuoteR") Then
      Me.lnkQuote.Enabled = False
    End If
    If Not blnGetRecht("OrderR") Then
      Me.lnkOrder.Enabled = False
    End If
    If Not blnGetRecht("LoanerR") Then
      Me.lnkLoans.Enabled = False
    End If
    If Not blnGetRecht("VendorR") Then
      Me.lnkVendor.Enabled = False
    End If
    If Not blnGetRecht("MachineR") Then
      Me.lnkMaschine.Enabled = False
    End If
    ' TPartR guards part search.
    If Not blnGetRecht("TPartR") Then
      Me.lnkPart.Enabled = False
    End If
    If Not blnGetRecht("ClientC") Then
      Me.lnkMandant.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' Late-bound COM automation through an Object variable: CreateObject starts Internet Explorer
  ''' and raises an exception if that COM class is not registered. The window is made visible only
  ''' after navigate is called.
  ''' </summary>
  Private Sub picFW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFW.Click
    Dim objIE As Object

    objIE = CreateObject("InternetExplorer.Application")
    objIE.navigate("http://www.vendor-site.example")
    objIE.Visible = True
  End Sub

  ''' <summary>
  ''' A new instance is created on every click, so repeated clicks open several search windows side
  ''' by side. Copying Me.MdiParent places the new form in the same MDI container as this start
  ''' form.
  ''' </summary>
  Private Sub lnkSuchen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkSuchen.Click
    Dim Form1 As New frmKundeSuchen '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkNeu.Click
    Dim Form1 As New frmKunde '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkWiedervorlage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkWiedervorlage.Click
    Dim Form1 As New frmWiedervorlage '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkBaum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkBaum.Click
    Dim Form1 As New frmTree       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkPart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkPart.Click
    Dim Form1 As New frmPartSuchen       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkMaschine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkMaschine.Click
    Dim Form1 As New frmMaschineSuchen       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  ''' <summary>
  ''' The Ken1 to Ken5 handlers have no Handles clause, so they run only if wired up elsewhere. Each
  ''' sets strType before Show, because the form's Load event fires during Show and can already read
  ''' it.
  ''' </summary>
  Private Sub lnkKen1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim Form1 As New frmStammdaten       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.strType = "Ken1"
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkKen2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim Form1 As New frmStammdaten       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.strType = "Ken2"
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkKen3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim Form1 As New frmStammdaten       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.strType = "Ken3"
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkKen4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim Form1 As New frmStammdaten       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.strType = "Ken4"
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkKen5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim Form1 As New frmStammdaten       '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.strType = "Ken5"
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  ''' <summary>
  ''' CType fails with an exception if the MDI parent is not a frmMain.
  ''' </summary>
  Private Sub lnkMandant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkMandant.Click
    Dim frmDB As frmDBSelect
    Dim frmA As frmMain = CType(Me.MdiParent, frmMain)

    ' Each Close changes ActiveMdiChild, so the loop repeats until no child is active. This
    ' includes this start form when it is the active child.
    While Not frmA.ActiveMdiChild Is Nothing
      frmA.ActiveMdiChild.Close()
    End While
    frmDB = New frmDBSelect()
    ' The database is switched and rights are reapplied only when the dialog returns OK; on cancel
    ' the closed children stay closed.
    If frmDB.ShowDialog() = Windows.Forms.DialogResult.OK Then
      ' The selected list entry is passed to OpenDB as a String, which is taken as the name of the
      ' database to open.
      OpenDB(frmA, CType(frmDB.lstDB.SelectedItem, String))
      ' Rights are reapplied on the main form after the switch, since the newly opened database
      ' may grant different rights.
      frmA.SetBenutzerrechte()
    End If
    ' ShowDialog does not dispose the form when it closes, so Dispose is called explicitly
    ' whatever the dialog result.
    frmDB.Dispose()
  End Sub

  Private Sub lnkParameter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkParameter.Click
    ' Parameters, statistics, Outlook import and replication use the same modal pattern:
    ' ShowDialog blocks until the dialog closes, then the instance is disposed.
    Dim Form1 As New frmParameter
    Form1.ShowDialog()
    Form1.Dispose()
  End Sub

  Private Sub lnkStatistik_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkStatistik.Click
    Dim Form1 As New frmStatistik
    Form1.ShowDialog()
    Form1.Dispose()
  End Sub

  Private Sub lnkOutlook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkOutlook.Click
    Dim Form1 As New frmOutlookImport
    Form1.ShowDialog()
    Form1.Dispose()
  End Sub

  Private Sub lnkSyncro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkSyncro.Click
    Dim Form1 As New frmReplikation
    Form1.ShowDialog()
    Form1.Dispose()
  End Sub

  ''' <summary>
  ''' Picture handlers contain no logic of their own and reuse the link handler through
  ''' PerformClick.
  ''' </summary>
  Private Sub picNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNeu.Click
    lnkNeu.PerformClick()
  End Sub

  Private Sub picSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSuchen.Click
    lnkSuchen.PerformClick()
  End Sub

  Private Sub picWiedervorlage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picWiedervorlage.Click
    lnkWiedervorlage.PerformClick()
  End Sub

  Private Sub picBaum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBaum.Click
    lnkBaum.PerformClick()
  End Sub

  Private Sub picOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOutlook.Click
    lnkOutlook.PerformClick()
  End Sub

  ''' <summary>
  ''' picAnrede opens part search and picUser opens machine search, so the picture names do not
  ''' match the screens they open.
  ''' </summary>
  Private Sub picAnrede_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAnrede.Click
    lnkPart.PerformClick()
  End Sub

  Private Sub picUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUser.Click
    lnkMaschine.PerformClick()
  End Sub

  Private Sub picMandant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMandant.Click
    lnkMandant.PerformClick()
  End Sub

  Private Sub picParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picParameter.Click
    lnkParameter.PerformClick()
  End Sub

  Private Sub picStatistik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStatistik.Click
    lnkStatistik.PerformClick()
  End Sub

  Private Sub picSyncro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSyncro.Click
    lnkSyncro.PerformClick()
  End Sub

  ''' <summary>
  ''' Empty handler, so clicks on the background picture do nothing.
  ''' </summary>
  Private Sub picHintergrund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHintergrund.Click

  End Sub

  Private Sub lnkLoans_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkLoans.Click
    Dim Form1 As New frmLoanSuchen '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkQuote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkQuote.Click
    ' Quote and order searches follow the same modeless MDI pattern as the customer search.
    Dim Form1 As New frmQuoteSuchen

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkOrder.Click
    Dim Form1 As New frmOrderSuchen

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub lnkVendor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkVendor.Click
    Dim Form1 As New frmVendorSuchen '-> CREATE AN INSTANCE OF THE FORM.

    Form1.MdiParent = Me.MdiParent
    Form1.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub picLoans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLoans.Click
    lnkLoans.PerformClick()
  End Sub

  Private Sub picQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picQuote.Click
    lnkQuote.PerformClick()
  End Sub

  Private Sub picOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOrder.Click
    lnkOrder.PerformClick()
  End Sub

  Private Sub picVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVendor.Click
    lnkVendor.PerformClick()
  End Sub

  ''' <summary>
  ''' Opens frmWOSuchen in the MDI container and is reached from both this link and picSearch.
  ''' </summary>
  Private Sub lnkSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkSearch.Click
    Dim frm As New frmWOSuchen

    frm.MdiParent = Me.MdiParent
    frm.Show() '-> SHOW THE FORM.
  End Sub

  Private Sub picSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSearch.Click
    lnkSearch.PerformClick()
  End Sub
End Class
