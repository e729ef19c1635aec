' Edits one expense entry in a dialog. Loading fills the type list and kilometre rate and, for a
' nonzero intID, fills the controls from that T_Spesen row. Choosing a type switches the car group
' on or off by its kmAnzeigen flag. Saving needs a nonzero amount, sets the OK result, and writes
' an UPDATE only when intID is nonzero; with intID zero nothing is written here.
Option Strict Off
Option Explicit On
Public Class frmSpesen
    ''' <summary>
    ''' Row ID set before the form loads; zero means no row is read at load and none is updated on
    ''' save.
    ''' </summary>
    Public intID As Integer

    Private Sub frmSpesen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboSpTy.DataSource = basDataAccess.GetDataSetC("Select T_SpesenTyp.ID,Typ from T_SpesenTyp").Tables(0)
        cboSpTy.DisplayMember = "Typ"
        cboSpTy.ValueMember = "ID"
        ' The rate stays as text here; btnÜbernehmen converts it back with CDbl when computing the
        ' amount.
        txtkmSatz.Text = basDataAccess.strGetParameter("KmPa")

        If intID <> 0 Then
            Dim strSQL As String = "SELECT T_Spesen.* "
            strSQL = strSQL & "FROM T_Spesen where ID= " & intID
            Call basDataAccess.FillForm(strSQL, Me)
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboSpTy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSpTy.SelectedIndexChanged
        ' Setting DataSource at load can raise this event before ValueMember is set, while
        ' SelectedValue is not yet an integer ID; the type test skips those calls.
        If cboSpTy.SelectedIndex >= 0 And TypeOf (cboSpTy.SelectedValue) Is Integer Then
            ' The kmAnzeigen value is taken as a truth value, and only a true one enables the car
            ' group.
            If basDataAccess.GetWert("Select kmAnzeigen from T_SpesenTyp where ID=" & cboSpTy.SelectedValue) Then
                grpPKW.Enabled = True
            Else
                grpPKW.Enabled = False
            End If
        End If
    End Sub

    Private Sub txtKm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtKm.Validating
        Call basGlobaleFunktionen.blnNumeric(txtKm, e)
    End Sub

    Private Sub btnÜbernehmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnÜbernehmen.Click
        ' Amount is kilometres times the rate read at load, e.g. 120 km at 0.30 gives 36. An
        ' empty or non-numeric km field changes nothing.
        If Not IsNumeric(txtKm.Text) Then Exit Sub
        txtBetrag.Text = CDbl(txtKm.Text) * CDbl(txtkmSatz.Text)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click


        ' A missing or zero amount keeps the dialog open and writes nothing.
        If Not IsNumeric(txtBetrag.Text) OrElse CDbl(txtBetrag.Text) = 0 Then
            MsgBox("Betrag eingeben")
            Exit Sub
        End If

        ' The OK result is set before the update, so the caller sees OK even when intID is zero
        ' and no statement runs.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        If intID <> 0 Then
            Dim strSQL As String = "Update T_Spesen set "
            ' Each value is placed into the statement text through NumToDB or TxtToDB, not passed
            ' as a parameter.
            strSQL = strSQL & "SpTy_ID=" & basGlobaleFunktionen.NumToDB(cboSpTy.SelectedValue) & ", "
            strSQL = strSQL & "Beschreibung=" & basGlobaleFunktionen.TxtToDB(txtBeschreibung.Text) & ", "
            strSQL = strSQL & "Betrag=" & basGlobaleFunktionen.NumToDB(txtBetrag.Text) & ", "
            strSQL = strSQL & "Abfahrt=" & basGlobaleFunktionen.TxtToDB(txtAbfahrt.Text) & ", "
            strSQL = strSQL & "Ziel=" & basGlobaleFunktionen.TxtToDB(txtZiel.Text) & ", "
            strSQL = strSQL & "Ankunft=" & basGlobaleFunktionen.TxtToDB(txtAnkunft.Text) & ", "
            strSQL = strSQL & "km=" & basGlobaleFunktionen.NumToDB(txtKm.Text) & ", "
            strSQL = strSQL & "Extern=" & basGlobaleFunktionen.NumToDB(txtExtern.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            Call basDataAccess.ExecuteSQL(strSQL, 30)

        End If
    End Sub

    Private Sub btnKop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKop.Click
        ' Copies the amount text as it stands, with no numeric check.
        txtExtern.Text = txtBetrag.Text
    End Sub

    Private Sub txtAbfahrt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAbfahrt.Enter
        ' Fills the default place only when empty, so a typed value survives entering the field
        ' again.
        If txtAbfahrt.Text = "" Then
            txtAbfahrt.Text = basDataAccess.strGetParameter("VOrt")
        End If
    End Sub

    Private Sub txtZiel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZiel.Enter
        ' Uses the same VOrt default as the departure field, under the same empty-only rule.
        If txtZiel.Text = "" Then
            txtZiel.Text = basDataAccess.strGetParameter("VOrt")
        End If
    End Sub
End Class
