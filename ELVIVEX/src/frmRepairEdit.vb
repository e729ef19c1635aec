''' <summary>
''' Dialog for editing the problem text of one warehouse record. The caller fills the public fields
''' before showing it. Load copies the part and problem into the text boxes, and the save button
''' writes the edited problem back to the database. A successful save sets DialogResult to OK.
''' </summary>
Public Class frmRepairEdit

    Public intID As Integer
    Public intPartID As Integer
    Public strPart_n As String
    Public strProblem As String
    Public strButtonType As String
    Public strTabelle As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Function SaveData() As Boolean

        Dim strSQL As String
        Dim boolret As Boolean
        strSQL = ""
        'Eintrag vorhanden
        If intID = 0 Then
            ' With no record ID the function returns False and nothing is written.
            Exit Function
        Else
            ' strButtonType and strTabelle choose the table: CustOwnUnits with "R" updates
            ' T_Warehouse_Rep, while CustOwnUnits with "L" or BackToOEM updates T_Warehouse_Loan.
            If strButtonType = "CustOwnUnits" Then
                If strTabelle = "R" Then
                    strSQL = "Update T_Warehouse_Rep set "
                ElseIf strTabelle = "L" Then
                    strSQL = "Update T_Warehouse_Loan set "
                End If
            ElseIf strButtonType = "BackToOEM" Then
                strSQL = "Update T_Warehouse_Loan set "

            End If

            strSQL = strSQL & "Problem =" & TxtToDB(txtProblem.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            ' The Boolean result of ExecuteSQL becomes the return value.
            boolret = ExecuteSQL(strSQL, 30) 'Result of execute
        End If

        Return boolret

    End Function

    Private Sub frmRepairEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If intID <> 0 Then
            txtPart_n.Text = strPart_n
            txtProblem.Text = strProblem
        End If
    End Sub
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        'Ergebnis der Save- Funktion auswerten -> btnOK >> Refresh DataGrid   
        If Me.SaveData() = True Then
            ' Setting DialogResult closes a modal dialog, so a failed save leaves it open.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
