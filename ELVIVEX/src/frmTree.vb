''' <summary>
''' Shows the address table T_Adresse as a tree in which each row sits under the row named by its
''' Main_ID, below a root node with ID 0. Load and refresh both rebuild the whole tree through
''' ShowTree; load then disables buttons by user rights. Double-click and the edit button open
''' frmKunde for a node's ID, and delete removes the selected row through DeleteAdre and drops its
''' node. The context menu shares two fields: right-click stores the node under the mouse, Cut
''' copies it as source, and Paste moves the source under the clicked node and reloads that branch.
''' </summary>
Public Class frmTree
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Node under the latest right-click; Paste uses it as the new parent.
    ''' </summary>
    Private nodAdreID As AdressNode
    ''' <summary>
    ''' Node stored by Cut; it is the address that Paste moves, and it stays set after a Paste.
    ''' </summary>
    Private nodAdreIDVon As AdressNode

    ''' <summary>
    ''' Rebuilds everything from the table, so any expand state is lost; the root carries ID 0,
    ''' which AddSubAddress reads as "rows without Main_ID".
    ''' </summary>
    Public Sub ShowTree(ByRef trvBaum As TreeView)
        trvBaum.Nodes.Clear()
        trvBaum.ImageList = Me.ImageList
        ' Nodes that set no image of their own, the leaves, fall back to image 2; parents get 0 in
        ' AddSubAddress.
        trvBaum.ImageIndex = 2
        trvBaum.SelectedImageIndex = 2

        Dim nodAdre As New AdressNode("FW_CRM", 0)
        nodAdre.ImageIndex = 0
        nodAdre.SelectedImageIndex = 0
        trvBaum.Nodes.Add(nodAdre)
        Call AddSubAddress(nodAdre)
    End Sub

    Private Sub frmTree_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ShowTree(Me.trvBaum)
        Call SetBenutzerrechte()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SetBenutzerrechte()
        ' Without "KundR" the edit button is off, which also blocks double-click opening, since
        ' that handler checks the button.
        If Not (blnGetRecht("KundR")) Then
            Me.btnBearbeiten.Enabled = False
        End If

        If Not (blnGetRecht("KundRW")) Then
            Me.btnNeu.Enabled = False
            Me.btnLoeschen.Enabled = False
        End If

    End Sub

    Private Sub AddSubAddress(ByVal node As AdressNode)
        ' recursive function to build tree
        ' may use lots of time
        Dim SubNode As AdressNode
        Dim dta As DataRow
        Dim ds As DataSet
        ' Null Main_ID marks a top-level row; a null Name is shown as "?" and sorted as such.
        If node.intID = 0 Then
            ds = GetDataSet("Select ID,isNull(Name,'?') as Name from T_Adresse where Main_ID is null order by Name")
        Else
            ds = GetDataSet("Select ID,isNull(Name,'?') as Name from T_Adresse where Main_ID =" & node.intID & " order by Name")
        End If

        For Each dta In ds.Tables(0).Rows
            SubNode = New AdressNode(dta.Item("Name"), dta.Item("ID"))
            node.Nodes.Add(SubNode)
            ' Only a node that receives at least one child switches to image 0.
            node.ImageIndex = 0
            node.SelectedImageIndex = 0
            ' Depth-first, one query per node: a table of n addresses runs n+1 queries, the root
            ' included.
            Call AddSubAddress(SubNode)
        Next
    End Sub

    Private Sub trvBaum_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvBaum.AfterExpand
        Dim adre As AdressNode
        adre = e.Node
        ' Image 1 marks an expanded node and image 0 a collapsed one; SelectedImageIndex is left
        ' unchanged.
        adre.ImageIndex = 1
    End Sub

    Private Sub trvBaum_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvBaum.AfterCollapse
        Dim adre As AdressNode
        adre = e.Node
        adre.ImageIndex = 0
    End Sub

    Private Sub trvBaum_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles trvBaum.DoubleClick
        Dim AdreNode As AdressNode
        Dim frmKunde As frmKunde

        ' Hit-tests the mouse position rather than reading SelectedNode; empty space yields
        ' Nothing.
        AdreNode = CType(trvBaum.GetNodeAt(trvBaum.PointToClient(MousePosition)), AdressNode)
        If AdreNode Is Nothing Then Exit Sub
        If Not Me.btnBearbeiten.Enabled Then Exit Sub

        frmKunde = New frmKunde
        frmKunde.MdiParent = Me.MdiParent
        frmKunde.intID = AdreNode.intID
        frmKunde.Show()
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim frmKunde As frmKunde

        frmKunde = New frmKunde
        frmKunde.MdiParent = Me.MdiParent
        ' Opens frmKunde without setting intID.
        frmKunde.Show()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        If trvBaum.SelectedNode Is Nothing Then
            MsgBox("Sie müssen erst einen Kunden auswählen")
        Else
            Call KundeBearbeiten()
        End If
    End Sub

    Private Sub KundeBearbeiten()
        Dim AdreNode As AdressNode
        Dim frmKunde As frmKunde

        AdreNode = CType(Me.trvBaum.SelectedNode, AdressNode)

        frmKunde = New frmKunde
        frmKunde.MdiParent = Me.MdiParent
        ' Unlike the double-click path, this one hands the form itself to frmKunde.frmListe.
        frmKunde.frmListe = Me
        frmKunde.intID = AdreNode.intID
        frmKunde.Show()

    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        Dim AdreNode As AdressNode

        AdreNode = CType(Me.trvBaum.SelectedNode, AdressNode)

        If AdreNode Is Nothing Then
            Exit Sub
        End If

        If MsgBox("Do you really want to delete this Adress? All sub-adresses and Notes and critetions will be deleted as well. If this adress is used elsewhere delete i snot possible..", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The row is deleted first, then the node and its shown children leave the view without a
        ' reload.
        Call DeleteAdre(AdreNode.intID)
        AdreNode.Remove()
    End Sub

    Private Sub btnSchließen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.Close()
    End Sub

    Private Sub btnAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktualisieren.Click
        Call ShowTree(trvBaum)
    End Sub

    Private Sub trvBaum_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvBaum.MouseUp
        If e.Button = MouseButtons.Right Then
            Dim AdreNode As AdressNode

            AdreNode = CType(trvBaum.GetNodeAt(trvBaum.PointToClient(MousePosition)), AdressNode)

            ' Holds the node under the right-click, or Nothing on empty space; Cut and Paste both
            ' act on it. Set before Show: Mono runs the chosen entry inside Show.
            nodAdreID = AdreNode
            mnuContext.Show(Me, trvBaum.PointToClient(MousePosition))
        End If
    End Sub

    Private Sub mnuAusschn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAusschn.Click
        nodAdreIDVon = nodAdreID
        ' Paste becomes available after the first Cut and stays available.
        mnuEinf.Enabled = True
    End Sub

    Private Sub mnuEinf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinf.Click
        ' The target must be a real address: the root (ID 0) or empty space only beeps, so nothing
        ' can be moved to top level.
        If nodAdreID Is Nothing OrElse nodAdreID.intID = 0 Then
            Beep()
            Exit Sub
        End If


        If nodAdreIDVon IsNot Nothing AndAlso nodAdreIDVon.intID <> 0 Then
            Dim nodTest As TreeNode = nodAdreID
            ' Walks from target to root; finding the source means the target is the source or
            ' below it. Example: source 5, target 9 whose parent is 5, so it stops at 9's parent.
            Do While nodTest IsNot Nothing
                If CType(nodTest, AdressNode).intID = nodAdreIDVon.intID Then
                    MsgBox("Do not drop on itself.")
                    Exit Sub
                End If
                nodTest = nodTest.Parent
            Loop


            ExecuteSQL("update T_Adresse set Main_ID= " & nodAdreID.intID & " where ID=" & nodAdreIDVon.intID, 30)
            ' Reloads the target's children from the table so the moved address appears in name
            ' order with its subtree, then drops the old node.
            nodAdreID.Nodes.Clear()
            Call AddSubAddress(nodAdreID)
            nodAdreIDVon.Remove()
        Else
            Beep()
        End If
    End Sub

    Private Sub mnuLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoeschen.Click
        ' Reuses the button handler, so it deletes SelectedNode, not nodAdreID.
        btnLoeschen.PerformClick()

    End Sub
End Class
