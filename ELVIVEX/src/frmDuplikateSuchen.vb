' Searches the address table for duplicate entries, lists them in a grid and lets the user open,
' delete or export the matches. Each of the checkboxes for name, first name, e-mail, postcode and
' salutation adds one column to the duplicate key. GetSQL builds the query from those columns, and
' LoadGrid runs it into grdKunde. The edit, delete and Excel handlers all rely on the hidden ID in
' grid column 0. Late-bound Excel calls need Option Strict Off.
Option Strict Off
Option Explicit On

Public Class frmDuplikateSuchen
    Public strSuchKunde As String
    Dim intKenTypeAlt As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        KundeBearbeiten()
    End Sub

    Private Sub KundeBearbeiten()
        ' The edit form gets the same MDI parent and a reference back to this list. It is loaded
        ' by the address ID held in the hidden first grid column.
        Dim frmNeu As New frmKunde

        If grdKunde.CurrentRowIndex >= 0 Then
            frmNeu.MdiParent = Me.MdiParent
            frmNeu.frmListe = Me
            frmNeu.intID = grdKunde.Item(grdKunde.CurrentRowIndex, 0)
            frmNeu.Show()
        Else
            ' CurrentRowIndex is -1 when the grid has no current row, so the user gets only a
            ' beep.
            Beep()
        End If
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdKunde.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? Es werden auch alle Unteradressen, Notizen, Kennzeichen und Angebote dazu gelöscht.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' After deleting, the grid is rebuilt so that any group left with a single address
            ' drops out of the duplicate list.
            DeleteAdre(grdKunde.Item(grdKunde.CurrentRowIndex, 0))
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Collects column 0 of every row whose column 5 is True, joined with ", ". For example, rows
    ''' with IDs 3 and 7 give "3, 7", and no match gives an empty string.
    ''' </summary>
    Private Function strGetSelIDs() As String
        Dim intCount As Integer
        Dim strIDs As String = ""
        For intCount = 0 To CType(grdKunde.DataSource, DataSet).Tables(0).Rows.Count - 1
            If grdKunde.Item(intCount, 5) = True Then
                strIDs &= grdKunde.Item(intCount, 0) & ", "
            End If
        Next
        ' Strips the trailing separator left by the last appended ID.
        If Strings.Right(strIDs, 2) = ", " Then
            strIDs = Strings.Left(strIDs, Len(strIDs) - 2)
        End If
        strGetSelIDs = strIDs
    End Function

    Private Sub frmDuplikateSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        ' Without the "KundRW" right only deletion is disabled; opening the edit form stays
        ' available.
        If Not blnGetRecht("KundRW") Then
            btnLoeschen.Enabled = False
        End If
    End Sub

    Private Sub grdKunde_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdKunde.DoubleClick
        KundeBearbeiten()
    End Sub

    Private Sub grdKunde_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdKunde.Paint
        ' Selects the whole current row on every repaint so the highlight follows the current
        ' cell.
        If grdKunde.VisibleRowCount > 0 Then
            grdKunde.Select(grdKunde.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' With "NurID" it returns only the IDs, for use as an IN subquery. Otherwise it returns
    ''' display columns plus counts of notes, sub-addresses (rows whose Main_ID points here) and
    ''' T_Adre_Mast entries. At least one criterion must be checked, because the trims below
    ''' subtract from an empty string's length.
    ''' </summary>
    Private Function GetSQL(Optional ByVal strSpalten As String = "") As String
        Dim strSql As String
        Dim strSqlOr As String = ""
        Dim strSqlFeld As String = ""
        Dim strSqlSelect As String

        Select Case strSpalten
            Case "NurID"
                strSqlSelect = "Select T_Adresse.ID "
            Case Else
                ' DISTINCT in each count is needed because the three outer joins multiply rows.
                ' Two notes and three sub-addresses would otherwise count six of each.
                strSqlSelect = "Select T_Adresse.ID,T_Adresse.Name,T_Adresse.Vorname,T_Adresse.PLZ,T_Adresse.Ort,T_Adresse.EMail,count(DISTINCT T_Notiz.ID) as Notizen, count(DISTINCT Aspa.ID) as Aspa, count(DISTINCT T_Adre_Mast.ID) as Kenz "
        End Select

        ' Each checked box adds the column to the group-by list and an equality condition to the
        ' join. With Name and PLZ checked, the list trims to "T_Adresse.Name, T_Adresse.PLZ".
        If chkName.Checked Then
            strSqlFeld &= "T_Adresse.Name, "
            strSqlOr &= "T_Adresse.Name=Doppelte.Name and "
        End If

        If chkVorname.Checked Then
            strSqlFeld &= "T_Adresse.Vorname, "
            strSqlOr &= "T_Adresse.Vorname=Doppelte.Vorname and "
        End If

        If chkEmail.Checked Then
            strSqlFeld &= "T_Adresse.Email, "
            strSqlOr &= "T_Adresse.Email=Doppelte.Email and "
        End If

        If chkPLZ.Checked Then
            strSqlFeld &= "T_Adresse.PLZ, "
            strSqlOr &= "T_Adresse.PLZ=Doppelte.PLZ and "
        End If

        If chkAnrede.Checked Then
            strSqlFeld &= "T_Adresse.Anre_ID, "
            strSqlOr &= "T_Adresse.Anre_ID=Doppelte.Anre_ID and "
        End If

        ' The derived table Doppelte holds every value combination shared by more than one active
        ' address. The comma join with the where clause keeps each address matching one such
        ' combination.
        strSql = "from T_Adresse left outer join T_Notiz on T_Adresse.ID=T_Notiz.Adre_ID left outer join T_Adresse as Aspa on T_Adresse.ID=Aspa.Main_ID left outer join T_Adre_Mast on T_Adresse.ID=T_Adre_Mast.Adre_ID, "
        strSql = strSql & _
                 "(Select " & _
                 Strings.Left(strSqlFeld, Len(strSqlFeld) - 2) & _
                 " from T_Adresse where T_Adresse.inaktiv=0 group by " & _
                 Strings.Left(strSqlFeld, Len(strSqlFeld) - 2) & _
                 " having count(*) >1)Doppelte "
        ' Cuts the trailing "and " (four characters) from the last condition, leaving a space
        ' before the group by.
        strSqlOr = "where " & Strings.Left(strSqlOr, Len(strSqlOr) - 4)
        GetSQL = strSqlSelect & strSql & strSqlOr & " group by T_Adresse.ID,T_Adresse.Name,T_Adresse.Vorname,T_Adresse.PLZ,T_Adresse.Ort,T_Adresse.EMail "
    End Function


    Sub LoadGrid()
        Dim strSql As String
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        strSql = GetSQL() & "order by T_Adresse.Name"
        FillGrid(strSql, grdKunde)
        lblTreffer.Text = "Treffer: " & CType(grdKunde.DataSource, DataSet).Tables(0).Rows.Count

        'Spaltenbreite einstellen
        grdKunde.TableStyles(0).GridColumnStyles(0).Width = 0
        grdKunde.TableStyles(0).GridColumnStyles(1).Width = 150
        grdKunde.TableStyles(0).GridColumnStyles(2).Width = 100
        grdKunde.TableStyles(0).GridColumnStyles(3).Width = 60
        grdKunde.TableStyles(0).GridColumnStyles(4).Width = 100
        grdKunde.TableStyles(0).GridColumnStyles(5).Width = 200
        grdKunde.TableStyles(0).GridColumnStyles(6).Width = 50
        grdKunde.TableStyles(0).GridColumnStyles(7).Width = 50
        grdKunde.TableStyles(0).GridColumnStyles(8).Width = 50
    End Sub

    Private Sub btnXLExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXLExp.Click
        Dim oExcel As Object

        ' GetSQL needs at least one criterion, so the export is refused without one.
        If chkName.Checked = False And chkVorname.Checked = False And chkEmail.Checked = False And chkPLZ.Checked = False And chkAnrede.Checked = False Then
            MsgBox("Es muß mindestens ein Kriterium ausgewählt sein")
            Exit Sub
        End If

        oExcel = CreateObject("Excel.Application")
        oExcel.Workbooks.Add()
        oExcel.Visible = True

        ' The duplicate query supplies only IDs here, so the export can pull the full address and
        ' company fields for the same rows.
        ExpSQLExcel(oExcel, "select Firm.Name as Firma,Firm.Name2, T_Adresse.Titel,T_MasterData.GLong as Anrede, T_Adresse.Name, T_Adresse.Vorname, T_Adresse.Abteilung," & _
                                 "T_Adresse.Strasse, T_Adresse.PLZ, T_Adresse.Ort, T_Adresse.Land, T_Adresse.Email, T_Adresse.Internet, " & _
                                 "T_Adresse.Telefon, T_Adresse.Fax from T_Adresse left outer join T_Adresse Firm on  T_Adresse.Main_ID=Firm.ID, T_MasterData " & _
                                 "where T_MasterData.ID = T_Adresse.Anre_ID and T_Adresse.ID in(" & _
                                 GetSQL("NurID") & ")", 1)

        ' UserControl hands the visible Excel instance to the user so it stays open; any error
        ' setting it is ignored.
        On Error Resume Next
        oExcel.UserControl = True

    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        ' Same guard as the export, checked before LoadGrid builds its query.
        If chkName.Checked = False And chkVorname.Checked = False And chkEmail.Checked = False And chkPLZ.Checked = False And chkAnrede.Checked = False Then
            MsgBox("Es muß mindestens ein Kriterium ausgewählt sein")
            Exit Sub
        End If
        LoadGrid()
    End Sub


End Class
