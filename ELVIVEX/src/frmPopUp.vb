''' <summary>
''' Shows one T_Machine record, chosen by intID, in a pop-up form. On load, a nonzero intID is built
''' into a query joined to T_Adresse, and basDataAccess.FillForm gets that query and the form. Each
''' label is then set from its own GetWert query. Callers must set intID before the form loads.
''' </summary>
Public Class frmPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero, the default, skips all loading and leaves every control as designed.
    ''' </summary>
    Public intID As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()

    End Sub

    Private Sub frmPopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
If intID <> 0 Then
    Dim SQL As String

    SQL = "Select T_Machine.ID,Machine_n,System,Name,Warr_END_d,ContractEnd_d,ContractDet,Comment,Site_info from T_Machine  "
    SQL = SQL & "Left Join T_Adresse ON (Adre_ID = T_Adresse.ID) "
    SQL = SQL & "where T_Machine.ID=" & intID

    basDataAccess.FillForm(SQL, Me)

    ' Each label costs a separate database round trip for the same ID.
    lblMachine_n.Text = basDataAccess.GetWert("Select Machine_n from T_Machine where T_Machine.ID=" & intID)
    lblSystem.Text = basDataAccess.GetWert("Select System from T_Machine where T_Machine.ID=" & intID)
    lblWarrantyEnd.Text = basDataAccess.GetWert("Select Warr_END_d from T_Machine where T_Machine.ID=" & intID)
    lblContractEnd.Text = basDataAccess.GetWert("Select ContractEnd_d from T_Machine where T_Machine.ID=" & intID)
    ' Name comes through the left join, so a machine without a matching address still loads.
    lblName.Text = basDataAccess.GetWert("Select Name from T_Machine Left Join T_Adresse ON (Adre_ID = T_Adresse.ID) where T_Machine.ID=" & intID)

End If

    End Sub
End Class
