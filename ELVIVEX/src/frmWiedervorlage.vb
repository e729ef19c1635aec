' Lists the selected user's open follow-up notes that are due on or before a chosen date, and lets
' the user open, close or export the highlighted note. The load handler fills the user list,
' selects the current user and then loads the grid. The refresh button copies the typed date into
' strDatum before reloading. The button and double-click handlers read hidden columns 0 (note ID)
' and 1 (address ID) from the current grid row, so their indexes must match the column order of
' the query in LoadGrid.
Imports System.Data.SqlClient
Partial Public Class frmWiedervorlage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Date filter read by LoadGrid. It changes only on load and on refresh, so editing txtDatum
    ''' has no effect until refresh is clicked.
    ''' </summary>
    Dim strDatum As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnAktualisieren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAktualisieren.Click
        strDatum = txtDatum.Text
        LoadGrid()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmEingabe As New frmNotiz
        frmEingabe.MdiParent = Me.MdiParent
        ' Columns 0 and 1 stay in the grid even though LoadGrid sets their width to zero.
        frmEingabe.intID = CInt(grdNotiz.Item(grdNotiz.CurrentRowIndex, 0))
        frmEingabe.intAdreID = CInt(grdNotiz.Item(grdNotiz.CurrentRowIndex, 1))
        frmEingabe.Show()

    End Sub

    Private Sub btnErledigt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErledigt.Click
        ' After the reload the row disappears, because LoadGrid keeps only rows with Erledigt=0.
        Dim strSQL As String = "update T_Notiz set erledigt=1 where ID=" & grdNotiz.Item(grdNotiz.CurrentRowIndex, 0)
        ExecuteSQL(strSQL, 30)
        LoadGrid()
    End Sub

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.Close()
    End Sub

    Private Sub frmWiedervorlage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uses the current culture's short date format, and this text is compared directly against
        ' Wiedervorlage_d in LoadGrid.
        txtDatum.Text = Format(Now, "d")
        strDatum = txtDatum.Text
        '' vorgabe Usser == Server benutzer

        cboUser.DataSource = GetDataSetC("Select T_User.ID,T_User.UserLong from T_User").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"
        ' This has to happen before LoadGrid, because the query filters on cboUser.SelectedValue.
        cboUser.SelectedValue = intGetUserID()
        LoadGrid()
        ' Outlook export stays enabled only when this user's MEinzel equals "MAPI". Doubling
        ' apostrophes keeps names like O'Brien inside the SQL literal.
        If GetWert("Select MEinzel from T_User where sysname='" & Environment.UserName.Replace("'", "''") & "'") <> "MAPI" Then
            btnExportOutlook.Enabled = False
        End If

        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        ' Without the WiedeR right the combo is locked, so the list stays on the preselected user.
        If blnGetRecht("WiedeR") = False Then
            cboUser.Enabled = False
        End If
    End Sub

    Private Sub grdNotiz_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdNotiz.Paint
        If grdNotiz.VisibleRowCount > 0 Then
            ' Re-selects the current row on every repaint so the whole row stays highlighted.
            grdNotiz.Select(grdNotiz.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdNotiz_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdNotiz.DoubleClick
        Dim Form As New frmKunde
        Form.MdiParent = Me.MdiParent
        Form.frmListe = Me
        ' Opens the address behind the note (column 1), not the note itself.
        Form.intID = CInt(grdNotiz.Item(grdNotiz.CurrentRowIndex, 1))
        Form.Show()
    End Sub


    Public Sub LoadGrid()
        Dim strSQL As String
        strSQL = "Select T_Notiz.ID,T_Notiz.Adre_ID,T_Adresse.Name,T_Adresse.Vorname,T_Adresse.Telefon,"
        strSQL = strSQL & "T_Notiz.Datum_d,T_Notiz.Notiz,T_Notiz.Wiedervorlage_d,T_User.UserShort as MA "
        strSQL = strSQL & "from T_Notiz,T_Adresse,T_User "
        strSQL = strSQL & "where T_Notiz.Adre_ID=T_Adresse.ID "
        strSQL = strSQL & "and T_Notiz.User_ID=T_User.ID "
        strSQL = strSQL & "and T_User.ID = " & cboUser.SelectedValue & " "
        strSQL = strSQL & "and Erledigt=0 "
        strSQL = strSQL & "and Wiedervorlage_d<='" & Replace(strDatum, "'", "''") & "' "
        strSQL = strSQL & "order by Wiedervorlage_d"
        FillGrid(strSQL, grdNotiz)
        ' Widths are set by position in the select list. ID and Adre_ID are given zero width, and
        ' index 8 is the MA short name.
        grdNotiz.TableStyles(0).GridColumnStyles(0).Width = 0
        grdNotiz.TableStyles(0).GridColumnStyles(1).Width = 0
        grdNotiz.TableStyles(0).GridColumnStyles(2).Width = 100
        grdNotiz.TableStyles(0).GridColumnStyles(3).Width = 70
        grdNotiz.TableStyles(0).GridColumnStyles(4).Width = 120
        grdNotiz.TableStyles(0).GridColumnStyles(5).Width = 70
        grdNotiz.TableStyles(0).GridColumnStyles(6).Width = 280
        grdNotiz.TableStyles(0).GridColumnStyles(7).Width = 80
        grdNotiz.TableStyles(0).GridColumnStyles(8).Width = 27
    End Sub

    Private Sub txtDatum_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDatum.Validating
        blnDate(txtDatum, e)
    End Sub

    Private Sub btnExportOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportOutlook.Click
        Dim objAppointment, Outlook As Object
        Outlook = CreateObject("Outlook.Application")
        ' Item type 1 in Outlook's object model is an appointment.
        objAppointment = Outlook.CreateItem(1)
        ' Start and End both use the follow-up date (column 7), which together with AllDayEvent
        ' gives a one-day entry.
        objAppointment.Start = grdNotiz.Item(grdNotiz.CurrentRowIndex, 7)
        objAppointment.End = grdNotiz.Item(grdNotiz.CurrentRowIndex, 7)
        objAppointment.AllDayEvent = True
        ' For example, Name "Meier", Vorname "Anna" and note "call back" give the subject "Meier,
        ' Anna: call back".
        objAppointment.Subject = grdNotiz.Item(grdNotiz.CurrentRowIndex, 2) & ", " & grdNotiz.Item(grdNotiz.CurrentRowIndex, 3) & ": " & grdNotiz.Item(grdNotiz.CurrentRowIndex, 6)
        objAppointment.Display()

    End Sub
End Class
