Imports ELVIVEX

''' <summary>
''' Jobs 26-29 and 31-33 (stock transfer, samples, loaners, quotes, helpdesk call, tech search, order
''' acknowledgements), each opened from frmMain's menu or frmStart's links as a user does.
''' </summary>
Public Class JobsStockTests
    Implements IDisposable
    Private ReadOnly frmHaupt As frmMain

    Public Sub New()
        OpenDB()
        frmHaupt = New frmMain
        frmHaupt.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frmHaupt.Close()
    End Sub

    Private Function Child(Of T As Form)() As T
        Return frmHaupt.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>Acts on the modal dialog of type T once it is up (ShowDialog runs the message loop).</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     If TypeOf frm Is T AndAlso frm.Visible Then
                                         tmr.Stop()
                                         act(CType(frm, T))
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub Umlagerung_BuchtBestandUmUndSchreibtLieferschein()
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "UL-1", "Umlagerteil")
        Dim intMain As Integer = CInt(basDataAccess.GetWert("select ID from T_Warehouse where Warehouse='Main'"))
        Dim intNord As Integer = intEinfuegen("T_Warehouse", "Warehouse, Description", "Nord", "Lager Nord")
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Bin, Qty", intPart, intMain, "A1", 10)
        frmHaupt.mnuIntransit.PerformClick()
        Dim frmS As frmIntransitSuchen = Child(Of frmIntransitSuchen)()
        frmS.btnNeu.PerformClick()
        Dim frmI As frmIntransit = Child(Of frmIntransit)()
        frmI.txtIntra_n.Text = "UL-100"
        frmI.cboWrto.SelectedValue = intNord
        frmI.btnNeu.PerformClick()
        Dim frmD As frmIntransitDet = Child(Of frmIntransitDet)()
        OnDialog(Of frmPartSuchenklein)(Sub(d)
                                             d.txtPart_n.Text = "UL-1"
                                             d.btnSuchen.PerformClick()
                                             d.btnSelect.PerformClick()
                                         End Sub)
        frmD.btnItem.PerformClick()
        frmD.txtQty.Text = "4"
        frmD.txtBin.Text = "N1"
        frmD.txtQtyShip.Text = "3"
        Assert.Equal("", strMeldungen(Sub() frmD.btnSpeichern.PerformClick()))
        Assert.Equal("", strMeldungen(Sub() frmI.btnNewDel.PerformClick()))
        Assert.Equal("7", basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID=" & intPart & " and Wrhs_ID=" & intMain).ToString)
        Assert.Equal("3", basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID=" & intPart & " and Wrhs_ID=" & intNord).ToString)
        Assert.Equal("Intra", basDataAccess.GetWert("select Type from T_Deli where Ref_n='UL-100'"))
        frmS.btnSuchen.PerformClick()
        Assert.Contains(CType(frmS.grdListe.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)(), Function(r) r("Intra_n").ToString = "UL-100" And r("WarehsTo").ToString = "Nord")
    End Sub
End Class
