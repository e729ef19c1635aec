' Shows one row of T_Deli_Rep_Det, picked by intID before the form loads, and writes its editable
' fields back. Load sets tooltips, fills the controls from the row, marks the form loaded and then
' applies rights, so saving is off without ReceiveRW. Saving updates the same row and reloads the
' grid of frmListe, which must be a frmReceiven. Double-clicking the item, reference or part
' number opens the matching loan, order or part form in the same MDI parent.
Partial Public Class frmReceiveDetRep

    ''' <summary>
    ''' Key of the shown row; Load and SaveData both select by it, so it must be set before Show.
    ''' </summary>
    Public intID As Integer
    Public frmListe As System.Windows.Forms.Form
    ''' <summary>
    ''' Stays False while FillForm sets the controls, so a stored Rec flag with an empty serial
    ''' number raises no prompt during loading.
    ''' </summary>
    Private blnLoaded As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmReceiveDetRep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String

        Dim objToolTip As New System.Windows.Forms.ToolTip
        With objToolTip
            .AutoPopDelay = 5000
            .InitialDelay = 500
            .ReshowDelay = 500
            .ShowAlways = True
            .SetToolTip(txtItem_n, "Double Click to get warehouse information" & Chr(10) & Chr(13) & "in case of an XL part !!!")
            .SetToolTip(txtSN, "Check Serialnumber and change if necessary !!!")
            .SetToolTip(chkRec, "Please select this flag to identify the item to be" & Chr(10) & Chr(13) & "received when the 'Receive' button is activated !!!")
            .SetToolTip(chkBooked, "Flag is activated, if part was already received !!!")
        End With

        strSQL = "select * from T_Deli_Rep_Det where ID = " & intID
        FillForm(strSQL, Me)
        blnLoaded = True

        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()

        blnGetRecht("ReceiveR")
        If Not blnGetRecht("ReceiveRW") Then
            btnSpeichern.Enabled = False
        End If

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not SaveData() Then
            Return
        End If
    End Sub

    ''' <summary>
    ''' Returns ExecuteSQL's result, but the caller's grid is reloaded even when the update fails.
    ''' Item_n and Ref_n are not written back.
    ''' </summary>
    Function SaveData() As Boolean
        Dim strSQL As String
        Dim blnReturn As Boolean

        strSQL = "Update T_Deli_Rep_Det set "
        strSQL = strSQL & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
        strSQL = strSQL & "SN=" & TxtToDB(txtSN.Text) & ", "
        strSQL = strSQL & "Part_n=" & TxtToDB(txtPart_n.Text) & ", "
        strSQL = strSQL & "Rec=" & ChkToDB(chkRec.Checked) & ", "
        strSQL = strSQL & "ReceivingComment=" & TxtToDB(txtReceivingComment.Text) & " "
        strSQL = strSQL & "where ID= " & intID

        blnReturn = ExecuteSQL(strSQL, 30)
        ' Throws if frmListe is Nothing or is not a frmReceiven.
        DirectCast(frmListe, frmReceiven).LoadGrid()

        Return blnReturn

    End Function

    Private Sub txtItem_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem_n.DoubleClick

        Dim frmChild As New frmLoan()

        frmChild.MdiParent = Me.MdiParent
        ' Doubling single quotes keeps the text inside the SQL literal, e.g. O'X becomes 'O''X'.
        frmChild.intID = CInt(GetWert("select Id from T_Warehouse_Loan where Loan_n = '" & Replace(txtItem_n.Text, "'", "''") & "'"))
        frmChild.Show()
    End Sub

    Private Sub txtREF_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRef_n.DoubleClick
        Dim frmChild As New frmOrder

        frmChild.MdiParent = Me.MdiParent
        frmChild.intID = CInt(GetWert("select ID from T_Order where Order_n = '" & Replace(txtRef_n.Text, "'", "''") & "'"))
        frmChild.Show()
    End Sub

    Private Sub chkRec_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRec.CheckedChanged

        ' Unchecking below raises this event again, but with Checked now False the test fails, so
        ' it does not repeat.
        If blnLoaded And chkRec.Checked And txtSN.Text = "" Then
            MsgBox("Insert SN !!!", MsgBoxStyle.Exclamation)
            chkRec.Checked = False
        End If

    End Sub

    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick

        Dim frmChild As New frmPart
        frmChild.MdiParent = Me.MdiParent
        frmChild.intID = CInt(GetWert("select ID from T_Part where Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'"))
        frmChild.Show()
    End Sub

End Class
