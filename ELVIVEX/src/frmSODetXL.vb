' Edits one T_Order_Det_XL row: on load it fills two combo boxes from active master data, loads
' the row joined with its warehouse loan into the controls and looks up the owning order. Saving
' is disabled unless the user has write rights and that order is not CLOSED. Saving needs a serial
' number equal to the loan's stored SN, then writes only the two comment fields back. The caller
' sets intID before showing the form; zero loads nothing and saves nothing.
Option Strict Off
Option Explicit On 
Imports System.Data.SqlClient

Public Class frmSODetXL
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Key of the edited row; the caller must set it before Load runs.
    ''' </summary>
    Public intID As Integer
    Private intLoanID As Integer
    ''' <summary>
    ''' Filled at load from the row's Orde_ID and read by SetBenutzerrechte; stays zero when intID
    ''' is zero.
    ''' </summary>
    Public intOrderID As Integer

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    ''' <summary>
    ''' With intID zero no branch runs and the function returns False, the Boolean default, so the
    ''' save click does nothing.
    ''' </summary>
    Function SaveData() As Boolean
        If intID <> 0 Then
            Dim strSQL = "Update T_Order_Det_XL set "
            strSQL &= "Comment=" & TxtToDB(txtComment.Text) & ", "
            strSQL &= "SE_Comment=" & TxtToDB(cboSE_Comment.Text) & " "
            strSQL &= "where ID= " & intID

            Return ExecuteSQL(strSQL, 30)
        End If
    End Function
    Private Sub frmSODetXL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Combo lists are filled first, before FillForm writes the loaded values into the
        ' controls.
        FillCbos()
        If intID <> 0 Then
            Dim strSQL = "SELECT T_Order_Det_XL.*,T_Warehouse_Loan.Place "
            ' The inner join returns no row when the record's Loan_n has no matching warehouse
            ' loan.
            strSQL &= "FROM T_Order_Det_XL inner join T_Warehouse_Loan on T_Order_Det_XL.Loan_n=T_Warehouse_Loan.Loan_n where T_Order_Det_XL.ID = " & intID
            FillForm(strSQL, Me)
            intOrderID = GetWert("SELECT Orde_ID FROM T_Order_Det_XL WHERE T_Order_Det_XL.ID = " & intID)
        End If
        ' Runs after intOrderID is set because the status check reads it.
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        blnGetRecht("SOrderR")
        ' Or does not short-circuit, so the order status query runs even when the write right is
        ' missing.
        If Not blnGetRecht("SOrderRW") Or GetWert("select status from T_Order where ID=" & intOrderID) = "CLOSED" Then
            btnSpeichern.Enabled = False
        End If
    End Sub

#Region "Comboboxen"
    Sub FillCbos()
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        ' Widths apply to the two query columns, GShort then GLong.
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)
        cboSE_Comment.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='LoaS' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboSE_Comment.DisplayMember = "GLong"
        cboSE_Comment.ValueMember = "GLong"
    End Sub

#End Region

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmLoanSuch As New frmLoanSuchenklein
        If frmLoanSuch.ShowDialog() = DialogResult.OK Then
            ' Columns 0 to 3 of the selected search row give loan ID, loan number, part number and
            ' description.
            intLoanID = frmLoanSuch.grdListe.Item(frmLoanSuch.grdListe.CurrentRowIndex, 0)
            txtLoan_n.Text = frmLoanSuch.grdListe.Item(frmLoanSuch.grdListe.CurrentRowIndex, 1)
            txtPart_n.Text = frmLoanSuch.grdListe.Item(frmLoanSuch.grdListe.CurrentRowIndex, 2)
            txtItemDesc.Text = frmLoanSuch.grdListe.Item(frmLoanSuch.grdListe.CurrentRowIndex, 3)
        End If
        frmLoanSuch.Dispose()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If txtSN.Text = "" Then
            MsgBox("Please insert SN")
            Exit Sub
        End If

        ' A mismatch stops here without a message; the warning comes only from txtSN_Validating.
        If Not CheckSN() Then Exit Sub

        If Not SaveData() Then Exit Sub

    End Sub

    Private Function CheckSN() As Boolean
        ' Single quotes are doubled for the SQL literal, so O'B is sent as O''B.
        Dim strWertSN As String = GetWert("select SN from T_Warehouse_Loan where Loan_n = '" & Replace(txtLoan_n.Text, "'", "''") & "'")

        If txtSN.Text <> strWertSN Then
            Return False
        Else
            Return True
        End If

    End Function


    ''' <summary>
    ''' e.Cancel is never set, so a mismatch only warns and focus may still leave the box.
    ''' </summary>
    Private Sub txtSN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSN.Validating
        If Not CheckSN() Then
            MsgBox("SN is different to the SN in the Warhouse Loan")
        End If


    End Sub
End Class
