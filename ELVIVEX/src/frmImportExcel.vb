' Imports address records from an Excel workbook into T_Adresse, letting the user map worksheet
' columns to address fields. Load opens the workbook through late-bound COM, reads the header row
' into alSpalten and fills the mapping combo boxes from it. The start button then walks the data
' rows and inserts one main address per row, optionally a linked sub-address, and attaches the
' chosen marker to one or both. All cell reads go through strGetCell, which is relative to Excel's
' active cell, so the import loop moves that cell row by row. strFile must be set before the form
' loads, and closing the form quits Excel.
Option Strict Off
Option Explicit On 

Imports System.Collections
Imports System.ComponentModel

Public Class frmImportExcel
    Inherits Form

    Public Const WM_CLOSE As Int32 = &H10

    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32

    ''' <summary>
    ''' Path of the workbook; Load opens it, so it has to be assigned before the form is shown.
    ''' </summary>
    Public strFile As String
    ''' <summary>
    ''' The Excel application, typed as Object so every call on it is late bound; the Closing
    ''' handler quits it.
    ''' </summary>
    Dim oApp As Object

    ''' <summary>
    ''' Column choices: index 0 is an empty string meaning "no column", and each other entry is a
    ''' two-digit zero-based offset from column A plus the header text. For example, a header "Ort"
    ''' in column C becomes "02 Ort".
    ''' </summary>
    Dim alSpalten As New ArrayList
    ''' <summary>
    ''' Type ID for which cboKenSel was last loaded. It starts at 0 and Load does not set it, so the
    ''' first validation of cboKenType reloads the list unless the selected ID is 0.
    ''' </summary>
    Dim intKenTypeAlt As Integer


    Private Sub frmImportExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oControl As Control

        Try
            'alle Excel Ladeanweisungen müssen als strenges late binding erfolgen, wenn Office 2003 verwendet wird!!!

            'strenges Late Binding wg. Problemen mit Office 2010

            oApp = CreateObject("Excel.Application")
            ' Selecting A1 places the active cell on the first header, where the header scan
            ' starts.
            With oApp
                .Workbooks.Open(Filename:=strFile)
                .Range("A1").Select()

                Dim intWert As Integer

                intWert = 0
                ' The leading empty entry lets each field be left unmapped, which strGetCell turns
                ' into an empty value.
                alSpalten.Add("")
                ' The scan reads headers left to right and stops at the first empty cell, so
                ' columns after a gap in the header row are never offered.
                Do While .ActiveCell.Value <> Nothing
                    ' The "00 " prefix is what strGetCell later parses back into a column offset
                    ' with Left(…, 2).
                    alSpalten.Add(Format(intWert, "00 ") & .ActiveCell.Value)
                    intWert = intWert + 1
                    .ActiveCell.Offset(0, 1).Range("A1").Select()
                Loop

            End With

            ' The name prefixes cboF and cboS mark the mapping combos; chkSubadre_CheckedChanged
            ' relies on the same prefixes to pair main and sub-address fields.
            For Each oControl In grpFirma.Controls
                If Microsoft.VisualBasic.Left(oControl.Name, 4) = "cboF" Then
                    FillComboBox(oControl)
                End If
            Next
            For Each oControl In grpSubAdre.Controls
                If Microsoft.VisualBasic.Left(oControl.Name, 4) = "cboS" Then
                    FillComboBox(oControl)
                End If
            Next
            ' The column chosen here decides, row by row, whether a sub-address is written.
            FillComboBox(cboSubAdre)

        Catch ex As Exception
            ' Any failure opening the workbook or reading headers ends the form here. The lookup
            ' lists below are then never loaded, and Closing still quits Excel if it was created.
            MsgBox(ex.Message)
            Me.Close()
            Return
        End Try
        ' Marker types are the children of the T_MasterType row whose PrgType is 'Kenz'. cboKenSel
        ' is then loaded for whichever type is selected first.
        cboKenType.DataSource = basDataAccess.GetDataSetC("Select T_MasterType.ID,T_MasterType.GType from T_MasterType where T_MasterType.Main_ID = (Select ID from T_MasterType where T_MasterType.PrgType='Kenz') order by T_MasterType.Sort").Tables(0)
        cboKenType.DisplayMember = "GType"
        cboKenType.ValueMember = "ID"
        cboKenSel.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType=(Select PrgType from T_MasterType where ID = " & cboKenType.SelectedValue & ") order by T_MasterData.Glong").Tables(0)
        cboKenSel.DisplayMember = "GLong"
        cboKenSel.ValueMember = "ID"

        ' Default salutations, used for any row whose mapped salutation cell is empty.
        cboFStdAnrede.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre'").Tables(0)
        cboFStdAnrede.DisplayMember = "GLong"
        cboFStdAnrede.ValueMember = "ID"

        cboSStdAnrede.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre'").Tables(0)
        cboSStdAnrede.DisplayMember = "GLong"
        cboSStdAnrede.ValueMember = "ID"


    End Sub
    ''' <summary>
    ''' Copies every column entry, including the leading blank, into the given combo.
    ''' </summary>
    Private Sub FillComboBox(ByVal cboBox As ComboBox)
        Dim strSpalte As String

        For Each strSpalte In alSpalten
            cboBox.Items.Add(strSpalte)
        Next
    End Sub
    ''' <summary>
    ''' Returns the text of the mapped column in the active row. For example, "03 EMail" gives
    ''' offset 3, read three cells right of the active cell. Because the import keeps the active
    ''' cell in column A, the offset equals the column's distance from A. An unmapped field or an
    ''' empty cell yields "".
    ''' </summary>
    Private Function strGetCell(ByVal strIn As String) As String
        Dim i As Integer

        i = 0

        If strIn <> "" Then
            i = CInt(Microsoft.VisualBasic.Left(strIn, 2))

            If IsNothing(oApp.ActiveCell.offset(0, i).range("A1").value) Then
                Return ""
            End If
            strGetCell = oApp.ActiveCell.offset(0, i).range("A1").value
        Else
            strGetCell = ""
        End If

    End Function
    ''' <summary>
    ''' Runs on every close path, including the failed load, so Excel does not stay running.
    ''' </summary>
    Private Sub frmImportExcel_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not IsNothing(oApp) Then
            oApp.quit()
        End If
    End Sub
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Imports from row 2 down until the first row whose column A cell is empty. Each row is
    ''' inserted immediately; there is no transaction around the loop.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim i As Integer
        Dim sql As String

        Cursor.Current = Cursors.WaitCursor

        With oApp
            .Range("A2").Select()
            While .ActiveCell.Value <> Nothing
                ' Progress shows the mapped company name of the current row.
                lblFortschritt.Text = strGetCell(cboFName.SelectedItem)
                lblFortschritt.Refresh()
                '1. Firma
                '2. Ebene
                '3. Subadresse
                '4. Kennzeichen
                sql = "insert into T_Adresse (Anre_ID,Name,Main_ID, Name2,Vorname,Titel,GebTag_d,Mobiltelefon,EMail,Internet,InfoMail,Info,Abteilung,Funktion,Strasse,Land,PLZ,Ort,Telefon,Telefon2,Fax) Values("
                ' An empty salutation cell takes the default chosen in cboFStdAnrede. Otherwise
                ' the ID is looked up by its long text, with single quotes doubled for the SQL
                ' literal.
                If strGetCell(cboFAnrede.SelectedItem) = "" Then
                    sql &= cboFStdAnrede.SelectedValue & ","
                Else
                    sql = sql & basDataAccess.GetWert("Select T_MasterData.ID from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre' and T_MasterData.Glong='" & Replace(strGetCell(cboFAnrede.SelectedItem), "'", "''") & "'") & ","
                End If
                ' Names are split at 60 characters: the first 60 go to Name and the rest, from
                ' character 61, go to Name2. A 75-character name gives 60 and 15; a shorter one
                ' leaves Name2 empty.
                sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Left(strGetCell(cboFName.SelectedItem), 60)) & ","
                ' Main addresses have no parent, so Main_ID is NULL.
                sql = sql & "NULL" & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Mid(strGetCell(cboFName.SelectedItem), 61)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFVorname.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFTitel.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFGeburtstag.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFMobil.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFEmail.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFWeb.SelectedItem)) & ","
                ' InfoMail comes from the checkbox, not from the sheet, so every row gets the same
                ' value.
                sql &= IIf(chkFInfoMail.Checked, 1, 0) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFInfo.SelectedItem)) & ","
                ' Department and function are cut to 40 characters.
                sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Left(strGetCell(cboFAbteilung.SelectedItem), 40)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Left(strGetCell(cboFPosition.SelectedItem), 40)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFStrasse.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFLand.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFPLZ.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFOrt.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFTel.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFTel2.SelectedItem)) & ","
                sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboFFax.SelectedItem)) & ")"

                ' The next statement reads @@IDENTITY on the same data access layer to get this
                ' row's new ID. It serves as parent of the sub-address and as the target of the
                ' marker.
                basDataAccess.ExecuteSQL(sql, 30)
                'Kennzeichen auf Hauptadresse legen
                i = CInt(basDataAccess.GetWert("SELECT @@IDENTITY"))

                ' The main address gets the marker when the level box is unchecked, or when no
                ' sub-address is written for this row. With the box checked and a sub-address
                ' present, only the sub-address gets it; with the box unchecked, both do.
                If (chkEbene.Checked = False) Or (Not (chkSubadre.Checked And strGetCell(cboSubAdre.SelectedItem) <> "")) Then
                    'Kennzeichen auf Hauptadresse legen, wenn Hauptadresse im Standardfall bis zur untersten Ebene geht oder keine Subadresse vorhanden
                    basDataAccess.ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) values(" & cboKenSel.SelectedValue & ", " & i & ")", 30)
                End If
                '4. Subadresse
                If chkSubadre.Checked And strGetCell(cboSubAdre.SelectedItem) <> "" Then
                    ' The sub-address uses the same column layout as the main address, filled from
                    ' the cboS mappings.
                    sql = "insert into T_Adresse (Anre_ID,Name,Main_ID, Name2,Vorname,Titel,GebTag_d,Mobiltelefon,EMail,Internet,InfoMail,Info,Abteilung,Funktion,Strasse,Land,PLZ,Ort,Telefon,Telefon2,Fax) Values("
                    If strGetCell(cboSAnrede.SelectedItem) = "" Then
                        sql &= cboSStdAnrede.SelectedValue & ","
                    Else
                        sql = sql & basDataAccess.GetWert("Select T_MasterData.ID from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre' and T_MasterData.Glong='" & Replace(strGetCell(cboSAnrede.SelectedItem), "'", "''") & "'") & ","
                    End If
                    sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Left(strGetCell(cboSName.SelectedItem), 60)) & ","
                    ' Links the sub-address to the main address just inserted.
                    sql = sql & CStr(i) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Mid(strGetCell(cboSName.SelectedItem), 61)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSVorname.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSTitel.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSGeburtstag.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSMobil.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSEmail.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSWeb.SelectedItem)) & ","
                    sql &= IIf(chkSInfoMail.Checked, 1, 0) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSInfo.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Left(strGetCell(cboSAbteilung.SelectedItem), 40)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(Microsoft.VisualBasic.Left(strGetCell(cboSPosition.SelectedItem), 40)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSStrasse.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSLand.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSPLZ.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSOrt.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSTel.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSTel2.SelectedItem)) & ","
                    sql = sql & basGlobaleFunktionen.TxtToDB(strGetCell(cboSFax.SelectedItem)) & ")"

                    basDataAccess.ExecuteSQL(sql, 30)

                    'Kennzeichen auf Subadresse legen, wenn Kennzeichem auch auf Subadresse geht und Subadresse vorhanden

                    i = CInt(basDataAccess.GetWert("SELECT @@IDENTITY"))
                    ' Here i holds the sub-address ID, and every written sub-address receives the
                    ' marker.
                    basDataAccess.ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) values(" & cboKenSel.SelectedValue & ", " & i & ")", 30)

                End If
                ' Moves one row down while staying in column A, which keeps strGetCell's offsets
                ' valid.
                .ActiveCell.Offset(1, 0).Range("A1").Select()
            End While
        End With
        Cursor.Current = Cursors.Default
        lblFortschritt.Text = ""
        MsgBox("Import abgeschlossen")
    End Sub

    ''' <summary>
    ''' Start is enabled only while both a marker type and a marker are shown.
    ''' </summary>
    Private Sub setButtonZuweisen()
        If Not cboKenType.Text = "" And Not cboKenSel.Text = "" Then
            btnStart.Enabled = True
        Else
            btnStart.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Reloads the marker list only when the type actually changed. It then clears the selection,
    ''' which disables start until a marker is picked again.
    ''' </summary>
    Private Sub AfterKenTypeChange()
        If intKenTypeAlt <> cboKenType.SelectedValue Then
            cboKenSel.DataSource = basDataAccess.GetDataSet("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType=(Select PrgType from T_MasterType where ID = " & cboKenType.SelectedValue & ") order by T_MasterData.Glong").Tables(0)
            cboKenSel.DisplayMember = "GLong"
            cboKenSel.ValueMember = "ID"
            cboKenSel.SelectedIndex = -1
            Call setButtonZuweisen()
        End If
        ' Remembered so the next validation can tell whether the type changed.
        intKenTypeAlt = cboKenType.SelectedValue

    End Sub
    Private Sub cboKenSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKenSel.SelectedIndexChanged
        setButtonZuweisen()
    End Sub
    ''' <summary>
    ''' Validating fires when focus leaves the combo, so the marker list follows the type only after
    ''' the user moves on.
    ''' </summary>
    Private Sub cboKenType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboKenType.Validating
        AfterKenTypeChange()
    End Sub

    Private Sub chkSubadre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubadre.CheckedChanged

        ' Enabling the sub-address copies each company mapping to the sub-address combo with the
        ' same suffix, for example cboFOrt to cboSOrt. Every cboF combo therefore needs a cboS
        ' counterpart in grpSubAdre.
        If chkSubadre.Checked Then
            grpSubAdre.Enabled = True
            For Each oControl As Control In grpFirma.Controls
                If Microsoft.VisualBasic.Left(oControl.Name, 4) = "cboF" Then
                    CType(GetControl("cboS" & Microsoft.VisualBasic.Mid(oControl.Name, 5)), Windows.Forms.ComboBox).SelectedIndex = CType(oControl, Windows.Forms.ComboBox).SelectedIndex
                End If
            Next
        Else
            grpSubAdre.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Searches only the direct children of grpSubAdre for an exact name match and returns Nothing
    ''' when none matches.
    ''' </summary>
    Private Function GetControl(ByVal strName As String) As Control
        Dim oControl As Control
        For Each oControl In grpSubAdre.Controls
            If oControl.Name = strName Then
                Return oControl
            End If
        Next
        Return Nothing
    End Function

End Class
