Imports combit.ListLabel11
Imports Microsoft.VisualBasic.Strings

Partial Public Class frmKunde
    Inherits System.Windows.Forms.Form

    Private Sub btnMachBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMachBearbeiten.Click
        ' BEARBEITEN einer MACHINE

        Dim f As New frmMaschine


        Dim ds As DataSet
        ds = grdMach.DataSource

        ' An empty grid only beeps, and that check comes before the save check, so an unsaved
        ' customer with no rows gets a beep rather than the message.
        If ds.Tables(0).Rows.Count > 0 Then
            If intID = 0 Then
                MsgBox("You have to Save first")
                Exit Sub
            End If
            'SETZEN der Properties im FORMULAR frmMaschine
            f.MdiParent = Me.MdiParent
            ' ID der Maschine welche im Formular frmMaschine bearbeitet werden soll
            f.intID = grdMach(grdMach.CurrentRowIndex, 0)
            '
            f.Show()

        Else
            Beep()

        End If

    End Sub
    Private Sub btnMachNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'NEUE MASCHINE  auswählen

        Dim f As New frmMaschineSuchenklein

        If f.ShowDialog = DialogResult.OK Then
            ' The link row pairs this customer with column 0 of the row picked in the search list.
            ' Cancelling the dialog inserts nothing.
            ExecuteSQL("Insert into T_Machine_Contact (Adre_ID,Mach_ID)  values(" & IDToDB(intID) & "," & IDToDB(f.grdListe(f.grdListe.CurrentRowIndex, 0)) & ")", 30)

            ' Reload so the newly linked machine shows in the grid.
            FillMachine()

        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here on
        ' both OK and Cancel.
        f.Dispose()
    End Sub
    Private Sub btnCopyAdreSpec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyAdreSpec.Click

        ' Copy the address with specified informations ( for offers for example )
        txtAdreText.Text = txtName.Text & " " & txtVorname.Text & vbCrLf & txtName2.Text & vbCrLf & txtStrasse.Text & vbCrLf & txtPLZ.Text & " " & txtOrt.Text & vbCrLf & cboLand.Text

    End Sub


    Private Sub grdMach_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMach.Paint
        'Paint datagrid
        If grdMach.VisibleRowCount > 0 Then
            ' Runs on every repaint so the current row stays highlighted.
            grdMach.Select(grdMach.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdMach_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMach.DoubleClick
        'linke Maustaste doppelklick auf Liste = eintrag bearbeiten
        btnMachBearbeiten.PerformClick()

    End Sub
    Private Sub btnDelivEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelivEdit.Click
        ' BEARBEITEN der Deliveryaddresse

        Dim f As New frmDeli

        Dim ds As DataSet
        ds = grdDelivery.DataSource

        If ds.Tables(0).Rows.Count > 0 Then
            If intID = 0 Then
                MsgBox("You have to Save first")
                Exit Sub
            End If
            'SETZEN der Properties im FORMULAR 
            f.MdiParent = Me.MdiParent
            ' ID der Adresse welche im Formular bearbeitet werden soll
            f.intID = grdDelivery(grdDelivery.CurrentRowIndex, 0)
            '
            f.Show()

        Else
            Beep()

        End If

    End Sub

    Private Sub grdDelivery_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDelivery.Paint
        'Paint datagrid
        If grdDelivery.VisibleRowCount > 0 Then
            grdDelivery.Select(grdDelivery.CurrentCell.RowNumber)
        End If

    End Sub
    Private Sub btnCreditEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreditEdit.Click
        ' BEARBEITEN der Crediatoraddresse

        Dim f As New frmCredit

        Dim ds As DataSet
        ds = grdCredit.DataSource

        If ds.Tables(0).Rows.Count > 0 Then
            If intID = 0 Then
                MsgBox("You have to Save first")
                Exit Sub
            End If
            'SETZEN der Properties im FORMULAR 
            f.MdiParent = Me.MdiParent
            ' ID der Adresse welche im Formular bearbeitet werden soll
            f.intID = grdCredit(grdCredit.CurrentRowIndex, 0)
            '
            f.Show()

        Else
            Beep()

        End If

    End Sub
    Private Sub btnPrintCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCust.Click
        ' Formular drucken

        If intID = 0 Then
            MsgBox("You have to Save first")
            Exit Sub
        End If

        ' isnull turns empty columns into '' so the report never gets nulls; ID and Name are
        ' passed through as they are.
        Dim strSQLAdre As String = "SELECT ID,Name,isnull(Vorname,'') as Vorname,isnull(Name2,'') as Name2,isnull(Abteilung,'') as Abteilung,isnull(Telefon,'') as Telefon, " _
               & "isnull(Telefon2,'')as Telefon2,isnull(Fax,'')as Fax,isnull(Strasse,'')as Strasse,isnull(plz,'')as PLZ,isnull(ort,'')as Ort," _
               & "isnull(Mobiltelefon,'')as Mobiltelefon ,isnull(Info,'')as Info " _
               & "FROM T_Adresse" _
               & " where ID = " & intID

        ' Every note carries intID as Pseudo_Adre_ID, so notes from all IDs in the strGetChild
        ' list attach to this one master row. They are sorted by Erledigt, then newest
        ' Wiedervorlage_d first.
        Dim strSQLNote As String = "SELECT T_Notiz.*,T_User.UserLong," & intID & " as Pseudo_Adre_ID FROM T_Notiz inner join T_User on T_Notiz.UVon_ID=T_User.ID WHERE T_Notiz.Adre_ID in (" & strGetChild(intID) & ") order by Erledigt, Wiedervorlage_d desc"
        ' The master/detail relation joins ID to Pseudo_Adre_ID.
        llaReport.SetDataBinding(GetDataSetMasterDetail(strSQLAdre, strSQLNote, "ID", "Pseudo_Adre_ID"), "Master")

        ' Design file for printing
        llaReport.AutoDesignerFile = "Customer.lst"

        ' Don't show the file selection dialog every time the 
        ' report is printed.
        llaReport.AutoShowSelectFile = False

        ' Don't show the print options dialog every time the report is printed
        llaReport.AutoShowPrintOptions = False

        llaReport.ConvertCRLF = True

        ' master data is passed as fields
        llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields

        ' destination: preview
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

        Try
            ' Only Ctrl on its own opens the designer; Ctrl with another modifier prints the
            ' preview.
            If ModifierKeys = (Keys.Control) Then
                llaReport.Design()
            Else

                llaReport.Print()
            End If


        Catch ex As System.Exception
            ' Print and designer errors are shown to the user instead of being raised.
            MsgBox(ex.Message)
        End Try


    End Sub


    Private Sub btnEditSamples_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSamples.Click
        ' BEARBEITEN der Samples

        Dim f As New frmSample

        Dim ds As DataSet
        ds = grdSamples.DataSource

        If ds.Tables(0).Rows.Count > 0 Then
            If intID = 0 Then
                MsgBox("You have to Save first")
                Exit Sub
            End If
            'SETZEN der Properties im FORMULAR 
            f.MdiParent = Me.MdiParent
            ' ID der Adresse welche im Formular bearbeitet werden soll
            f.intID = grdSamples(grdSamples.CurrentRowIndex, 0)
            '
            f.Show()

        Else
            Beep()

        End If

    End Sub


End Class
