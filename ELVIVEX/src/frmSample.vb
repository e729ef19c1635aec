''' <summary>
''' Edits one T_Sample row in a form: a new row when intID is zero, otherwise the row with that ID.
''' Shown loads that row and may turn it into a copy (blnCopy) or a sub-sample (blnSub) by choosing
''' an unused Sample_n and clearing intID, so the next save inserts. The customer lives in
''' intAdreID, set by the customer picker or read from the loaded row. SaveData validates the
''' fields, then updates or inserts; after an insert it reads the new ID back, so later saves from
''' the same form update that row. Save refreshes the calling list form, and Print saves before
''' handing the ID to PrintSample.
''' </summary>
Public Class frmSample
    Public intID As Integer
    Public blnCopy As Boolean
    Public blnSub As Boolean
    Public frmListe As frmSampleSuchen
    ''' <summary>
    ''' Stays false until Shown has finished, so the location handler does not fill dates while the
    ''' combo box is being bound or filled from the loaded row.
    ''' </summary>
    Private blnLoaded As Boolean = False

    ''' <summary>
    ''' Zero means no customer has been chosen, and SaveData refuses to save in that state.
    ''' </summary>
    Private intAdreID As Integer

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' The list is refreshed only after a successful save. Any exception from frmListe,
        ' including a call on Nothing when no list form was set, is swallowed.
        If SaveData() Then
            Try
                'refresh die Seite
                frmListe.LoadGrid()
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: customer, location, a non-empty Sample_n that no other row
    ''' uses, then not both dates. The first failing check shows a message and returns False before
    ''' any write. ID&lt;&gt;intID leaves the row itself out of the uniqueness count; for a new row
    ''' intID is 0, so every row is counted.
    ''' </summary>
    Private Function SaveData() As Boolean
        If intAdreID = 0 Then
            MsgBox("Please select a customer.")
            Return False
        End If
        If cboLoca.SelectedValue <= 0 Then
            MsgBox("Please select a location.")
            Return False
        End If
        If txtSample_n.Text = "" Then
            MsgBox("Please insert a Sample_n.")
            Return False
        Else
            If GetWert("Select count(*) from T_Sample where ID<>" & intID & " and Sample_n=" & TxtToDB(txtSample_n.Text)) <> 0 Then
                MsgBox("Sample_n exists allready.")
                Return False
            End If
        End If
        ' Either date alone, or neither, is accepted.
        If txtReturn_d.Text <> "" And txtScrap_d.Text <> "" Then
            MsgBox("There should be only a Scrap or a Return Date not both.")
            Return False
        End If

        Dim blnOK As Boolean
        Dim strSQL As String
        ' An update leaves Create_d untouched. Only the insert branch writes txtCreate_d.
        If intID <> 0 Then
            strSQL = "Update T_Sample set "
            strSQL = strSQL & "Adre_ID=" & IDToDB(intAdreID) & ", "
            strSQL = strSQL & "Loca_ID=" & IDToDB(cboLoca.SelectedValue) & ", "
            strSQL = strSQL & "Type_ID=" & IDToDB(cboType.SelectedValue) & ", "
            strSQL = strSQL & "Sample_n=" & TxtToDB(txtSample_n.Text) & ", "
            strSQL = strSQL & "Description=" & TxtToDB(txtDescription.Text) & ", "
            strSQL = strSQL & "Link=" & TxtToDB(txtLink.Text) & ", "
            strSQL = strSQL & "Return_d=" & TxtToDB(txtReturn_d.Text) & ", "
            strSQL = strSQL & "Scrap_d=" & TxtToDB(txtScrap_d.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            blnOK = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Sample ( Adre_ID,Loca_ID,Type_ID,Sample_n,Description,Link,Create_d,Scrap_d,Return_d) values("
            strSQL = strSQL & IDToDB(intAdreID) & ", "
            strSQL = strSQL & IDToDB(cboLoca.SelectedValue) & ", "
            strSQL = strSQL & IDToDB(cboType.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtSample_n.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDescription.Text) & ", "
            strSQL = strSQL & TxtToDB(txtLink.Text) & ", "
            strSQL = strSQL & TxtToDB(txtCreate_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtScrap_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtReturn_d.Text) & ") "
            blnOK = ExecuteSQL(strSQL, 30)
            ' @@IDENTITY is read right after the insert. Storing it in intID makes the next save
            ' an update and gives Print the new row's ID.
            If blnOK Then
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
        Return blnOK
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Dim frm As frmEmailSuchen
        frm = New frmEmailSuchen
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Column 0 of the picked grid row is taken as the address ID.
            intAdreID = frm.grdKunde.Item(frm.grdKunde.CurrentRowIndex, 0)
            btnCustomer.Text = GetWert("SELECT Name FROM T_Adresse where T_Adresse.ID = " & intAdreID)
            ' Overwrites any typed number with the customer name, an eight-digit date and "_01".
            ' It is not checked here; SaveData rejects it if another row already uses it.
            txtSample_n.Text = btnCustomer.Text & Now.ToString("yyyyMMdd") & "_01"
        End If
    End Sub

    Private Sub frmSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only active master data whose type has PrgType 'SaLo' is listed, sorted by the displayed
        ' GLong text; the type list below does the same with 'SaTy'.
        cboLoca.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SaLo' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboLoca.DisplayMember = "GLong"
        cboLoca.ValueMember = "ID"

        cboType.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SaTy' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboType.DisplayMember = "GLong"
        cboType.ValueMember = "ID"

    End Sub

    Private Sub frmSample_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If intID = 0 Then
            ' A new record gets the current date and time as its creation stamp.
            txtCreate_d.Text = Now
        Else
            FillForm("Select * from T_Sample where ID=" & intID, Me)
            ' The customer ID is read into intAdreID on its own query, because SaveData checks and
            ' writes that field rather than a control.
            intAdreID = GetWert("Select Adre_ID from T_Sample where ID=" & intID)

            'neue Kopie
            If blnCopy Then
                ' For "X_07" the copy starts at "X_08" and counts up until no row uses it; past 99
                ' the suffix grows to three digits. A number that does not end in two digits keeps
                ' all of it and gets the suffix: "X" becomes "X01".
                Dim intStamm As Integer = IIf(txtSample_n.Text Like "*##", txtSample_n.Text.Length - 2, txtSample_n.Text.Length)
                Dim intSub As Integer = Val(txtSample_n.Text.Substring(intStamm))
                intSub = intSub + 1
                Dim strSub As String = txtSample_n.Text.Substring(0, intStamm) & Format(intSub, "00")
                'Wert in db suchen
                While GetWert("Select count(*) from T_Sample where Sample_n=" & TxtToDB(strSub)) <> 0
                    intSub = intSub + 1
                    strSub = txtSample_n.Text.Substring(0, intStamm) & Format(intSub, "00")
                End While
                txtSample_n.Text = strSub
                txtCreate_d.Text = Now
                ' Clearing intID makes the next save an insert, and SaveData's uniqueness check
                ' then counts every row.
                intID = 0
            End If

            'neue Kopie
            If blnSub Then
                ' The suffix is appended to the whole current number, so "X_07" gives "X_07_01",
                ' then "X_07_02" if that is taken. If blnCopy is also set, this runs on the
                ' already-copied number.
                Dim intSub As Integer = 1
                Dim strSub As String = txtSample_n.Text & "_" & Format(intSub, "00")
                'Wert in db suchen
                While GetWert("Select count(*) from T_Sample where Sample_n=" & TxtToDB(strSub)) <> 0
                    intSub = intSub + 1
                    strSub = txtSample_n.Text & "_" & Format(intSub, "00")
                End While
                txtSample_n.Text = strSub
                txtCreate_d.Text = Now
                intID = 0
            End If
            ' Both the copy and the sub-sample paths keep the source row's customer.
            btnCustomer.Text = GetWert("SELECT Name FROM T_Adresse where T_Adresse.ID = " & intAdreID)
        End If
        blnLoaded = True
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Saving first means a new record has its ID before PrintSample receives intID. If
        ' validation fails, Word is not started.
        If SaveData() Then
            Dim objWord As Object
            Dim objDoc As Object
            ' Word is driven late-bound through COM and made visible. PrintSample is given the
            ' application object, the record ID and 20.
            objWord = CreateObject("Word.Application")
            objDoc = objWord.Documents.Add
            objWord.visible = True
            PrintSample(objWord, intID, 20)
        End If

    End Sub

    Private Sub btnNowScrap_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNowScrap_d.Click
        ' Sets the date only, unlike the creation stamp, which takes Now with the time.
        txtScrap_d.Text = Today
    End Sub

    Private Sub btnNowReturn_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNowReturn_d.Click
        txtReturn_d.Text = Today
    End Sub


    Private Sub btnLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink.Click
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.Title = "Neues Dokument auswählen"
        If fd.ShowDialog() = DialogResult.OK Then
            txtLink.Text = fd.FileName
        End If

    End Sub


    Private Sub txtLink_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLink.DoubleClick
        If txtLink.Text <> "" Then
            ' Opens the stored path through StartDok. An empty link does nothing.
            StartDok(txtLink.Text)
        End If
    End Sub


    Private Sub cboLoca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLoca.SelectedIndexChanged
        If blnLoaded Then
            ' The test is on the displayed text, so it depends on locations named exactly
            ' "Scrapped" and "Returned to Customer". A date already entered is kept, and SaveData
            ' still rejects a record that has both dates.
            If cboLoca.Text = "Scrapped" And txtScrap_d.Text = "" Then
                txtScrap_d.Text = Today
            End If
            If cboLoca.Text = "Returned to Customer" And txtReturn_d.Text = "" Then
                txtReturn_d.Text = Today
            End If


        End If

    End Sub
End Class
