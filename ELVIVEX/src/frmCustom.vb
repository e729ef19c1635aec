' Edits the customs and forwarding fields of one detail row, either in T_Deli_Rep_Det when strType
' is "PIH" or in T_Rec_Det otherwise. On load, the form fills both currency lists and then either
' loads the row named by intID or presets the currencies from the "Curr" parameter. Saving writes
' every field back with one UPDATE keyed on intID and asks the opening list form to reload its
' grid. The caller must set intID, strType and frmListe before showing the form.
Imports System.ComponentModel

Public Class frmCustom
    Public intID As Integer
    Public frmListe As Form
    Public strType As String

    ''' <summary>
    ''' Returns False without touching the database when intID is not positive, because
    ''' blnFunctionRet then keeps its default of False.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim blnFunctionRet As Boolean
        Dim strSQLStatment As String
        ' Both branches write the same nine columns, and only the table name differs.
        If strType = "PIH" Then
            If intID > 0 Then
                strSQLStatment = "Update T_Deli_Rep_Det set "
                strSQLStatment = strSQLStatment & "Customs_n=" & TxtToDB(txtCustoms_n.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_d=" & TxtToDB(txtCustoms_d.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_ProfInvVal=" & NumToDB(txtCustoms_ProfInvVal.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_AccountInvVal=" & NumToDB(txtCustoms_AccountInvVal.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_AccInvNum=" & TxtToDB(txtCustoms_AccInvNum.Text) & ", "
                ' The forwarder text passes through mvs as well as TxtToDB, unlike the other text
                ' fields.
                strSQLStatment = strSQLStatment & "Forwader=" & mvs(TxtToDB(txtForwader.Text)) & ", "
                strSQLStatment = strSQLStatment & "FNDCurrency=" & TxtToDB(cboFNDCurrency.Text) & ", "
                strSQLStatment = strSQLStatment & "VENCurrency=" & TxtToDB(cboVENCurrency.Text) & ", "
                strSQLStatment = strSQLStatment & "VEN_d=" & TxtToDB(txtVEN_d.Text) & " "
                strSQLStatment = strSQLStatment & "where ID= " & intID
                blnFunctionRet = ExecuteSQL(strSQLStatment, 30)
            End If
        Else

            If intID > 0 Then
                strSQLStatment = "Update T_Rec_Det set "
                strSQLStatment = strSQLStatment & "Customs_n=" & TxtToDB(txtCustoms_n.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_d=" & TxtToDB(txtCustoms_d.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_ProfInvVal=" & NumToDB(txtCustoms_ProfInvVal.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_AccountInvVal=" & NumToDB(txtCustoms_AccountInvVal.Text) & ", "
                strSQLStatment = strSQLStatment & "Customs_AccInvNum=" & TxtToDB(txtCustoms_AccInvNum.Text) & ", "
                strSQLStatment = strSQLStatment & "Forwader=" & mvs(TxtToDB(txtForwader.Text)) & ", "
                strSQLStatment = strSQLStatment & "FNDCurrency=" & TxtToDB(cboFNDCurrency.Text) & ", "
                strSQLStatment = strSQLStatment & "VENCurrency=" & TxtToDB(cboVENCurrency.Text) & ", "
                strSQLStatment = strSQLStatment & "VEN_d=" & TxtToDB(txtVEN_d.Text) & " "
                strSQLStatment = strSQLStatment & "where ID= " & intID
                blnFunctionRet = ExecuteSQL(strSQLStatment, 30)
            End If
        End If
        ' The list grid is reloaded only after a successful update.
        If blnFunctionRet Then
            Try
                ' If frmListe is not a frmCustomsSuchen, the cast throws. If frmListe is Nothing,
                ' the LoadGrid call throws. Either way the exception is caught and only its
                ' message is shown, and SaveData still returns True.
                CType(frmListe, frmCustomsSuchen).LoadGrid()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        SaveData = blnFunctionRet
    End Function



    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then Exit Sub
    End Sub

    ''' <summary>
    ''' FillCbos runs first so that both combo boxes are bound before any SelectedValue is assigned.
    ''' </summary>
    Private Sub frmCustom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQLStatment As String


        Call FillCbos()

        If strType = "PIH" Then
            If intID > 1 Then


                ' Both currencies are preset to USD before FillForm loads the stored row into the
                ' form.
                cboFNDCurrency.SelectedValue = "USD"
                cboVENCurrency.SelectedValue = "USD"

                strSQLStatment = "SELECT T_Deli_Rep_Det.* "
                strSQLStatment = strSQLStatment & "FROM T_Deli_Rep_Det where T_Deli_Rep_Det.ID = " & intID
                FillForm(strSQLStatment, Me)
            Else
                ' With no existing row, both currencies default to the value of the "Curr"
                ' parameter.
                cboFNDCurrency.SelectedValue = strGetParameter("Curr")
                cboVENCurrency.SelectedValue = strGetParameter("Curr")
            End If
        Else
            If intID > 1 Then


                cboFNDCurrency.SelectedValue = "USD"
                cboVENCurrency.SelectedValue = "USD"

                ' Purch_n and Part_n are aliased as Ref_n and Item_n, and the join to T_Rec
                ' supplies those header columns.
                strSQLStatment = "SELECT T_Rec_Det.*,(Purch_n) as Ref_n,(Part_n) as Item_n "
                strSQLStatment = strSQLStatment & "FROM T_Rec_Det Inner Join T_Rec on (T_Rec.ID = T_Rec_Det.Rec_ID) where T_Rec_Det.ID = " & intID
                FillForm(strSQLStatment, Me)
                ' These labels are retitled to the receipt column names, because the PIH branch
                ' leaves them unchanged.
                lblItem_n.Text = "Part_n"
                lblRef_n.Text = "Purch_n"
            Else
                cboFNDCurrency.SelectedValue = strGetParameter("Curr")
                cboVENCurrency.SelectedValue = strGetParameter("Curr")
            End If
        End If
    End Sub

    ''' <summary>
    ''' blnDate receives the CancelEventArgs, so it can cancel focus leaving the box when the text
    ''' is rejected.
    ''' </summary>
    Private Sub txtCustoms_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCustoms_d.Validating
        blnDate(txtCustoms_d, e)
    End Sub

    Private Sub txtVEN_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVEN_d.Validating
        blnDate(txtVEN_d, e)
    End Sub

    ''' <summary>
    ''' The two amount boxes go through blnNumeric in the same way, and NumToDB later converts their
    ''' text when saving.
    ''' </summary>
    Private Sub txtCustoms_ProfInvVal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCustoms_ProfInvVal.Validating
        blnNumeric(txtCustoms_ProfInvVal, e)
    End Sub
    Private Sub txtCustoms_AccountInvVal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCustoms_AccountInvVal.Validating
        blnNumeric(txtCustoms_AccountInvVal, e)
    End Sub


    Public Sub FillCbos()


        Dim Ds As DataSet
        Dim strSQLStatment As String

        ' Each combo box gets its own DataSet. Two controls bound to one DataTable on the same
        ' form would share a CurrencyManager, so choosing one currency would also change the
        ' other.
        strSQLStatment = "SELECT Currency, ExRate FROM T_Currency order by 1 "
        Ds = GetDataSet(strSQLStatment)
        cboFNDCurrency.DataSource = Ds.Tables(0)
        cboFNDCurrency.DisplayMember = "Currency"
        cboFNDCurrency.ValueMember = "Currency"

        ' Column 0 (Currency) is given width 40 and column 1 (ExRate) width 80, following the
        ' column order of the query.
        cboFNDCurrency.ColumnWidthCol.Add(0, 40)
        cboFNDCurrency.ColumnWidthCol.Add(1, 80)

        strSQLStatment = "SELECT Currency, ExRate FROM T_Currency order by 1 "
        Ds = GetDataSet(strSQLStatment)
        cboVENCurrency.DataSource = Ds.Tables(0)
        cboVENCurrency.DisplayMember = "Currency"
        cboVENCurrency.ValueMember = "Currency"

        cboVENCurrency.ColumnWidthCol.Add(0, 40)
        cboVENCurrency.ColumnWidthCol.Add(1, 80)


    End Sub
End Class
