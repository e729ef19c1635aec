''' <summary>
''' Search form for customs data: cboType picks one of two queries, the three text boxes add
''' optional prefix filters, and the chosen row's ID opens frmCustom for editing.
''' </summary>
Public Class frmCustomsSuchen
    Inherits System.Windows.Forms.Form

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtPurch_n.Text = ""
        txtCustoms_n.Text = ""
        txtCustoms_AccInvNum.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from GetSQL plus a sort clause that depends on the type, then sizes the
    ''' columns and shows the row count.
    ''' </summary>
    Public Sub LoadGrid()
        Dim strSQL As String

        ' GetSQL returns an empty string when cboType's index is neither 0 nor 1 (for example -1
        ' with nothing chosen), so the grid is left unchanged in that case.
        If GetSQL() = "" Then Exit Sub

        ' GetSQL ends with a space, so the ORDER BY can be appended directly; index 0 lists the
        ' newest Date_d first, index 1 sorts by Purch_n.
        If cboType.SelectedIndex = 0 Then
            strSQL = GetSQL() + "order by Date_d DESC "
        Else
            strSQL = GetSQL() + "order by Purch_n "
        End If

        Call basDataAccess.FillGrid(strSQL, grdListe)
        ' Column 0 is the ID from the first select column; a width of 0 hides it, while
        ' btnBearbeiten_Click still reads it from there.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 100

        ' Assumes FillGrid bound a DataSet; the count is taken from its first table.
        lblTreffer.Text = "Treffer: " & CStr(DirectCast(grdListe.DataSource, DataSet).Tables(0).Rows.Count)
    End Sub

    ''' <summary>
    ''' Builds the SELECT, FROM and WHERE parts for the current type and filters, and joins them in
    ''' that order.
    ''' </summary>
    Public Function GetSQL() As String
        Dim StrSqlR As String
        Dim StrSqlHead As String
        Dim StrSqlW As String

        StrSqlHead = ""
        StrSqlR = ""
        StrSqlW = ""

        Select Case cboType.SelectedIndex
            Case 0
                ' Index 0 reads T_Deli_Rep_Det rows joined to T_Deli for Ref_n and to T_Order on
                ' Order_n.
                StrSqlHead = "Select T_Deli_Rep_Det.ID,T_Deli.Ref_n,T_Deli_Rep_Det.Ref_Type,Item_n,ItemDesc,SN,T_Deli_Rep_Det.Activity,(Date_d) as Date,Forwader," & _
                                 "(T_Deli_Rep_Det.Customs_n) as [Invoive No],(T_Deli_Rep_Det.Customs_d) as [Invoive Date],(T_Deli_Rep_Det.Customs_ProfInvVal) as [ProfInvVal]," & _
                                 "(T_Deli_Rep_Det.FNDCurrency) as FCurrency,(T_Deli_Rep_Det.Customs_AccountInvVal) as [AccountInvVal],(T_Deli_Rep_Det.VENCurrency) as VCurrency," & _
                                 "(T_Deli_Rep_Det.Customs_AccInvNum) as [Invoice Number],(T_Deli_Rep_Det.VEN_d) as [VEN-Date]  "

                StrSqlR = "from T_Deli_Rep_Det Inner join T_Deli on (T_Deli.ID = T_Deli_Rep_Det.Deli_Id) Inner join T_Order on (T_Order.Order_n = T_Deli_Rep_Det.Ref_n) "
                ' Starting with "1=1" lets every filter begin with "and", whichever ones are
                ' filled in.
                StrSqlW = "where  1=1 "
                If txtPurch_n.Text <> "" Then
                    ' Single quotes in the typed text are doubled, as a quoted SQL literal needs,
                    ' and the trailing % makes a prefix match: typing AB finds AB1 and AB-77.
                    StrSqlW = StrSqlW & "and T_Deli.Ref_n like '" & txtPurch_n.Text.Replace("'", "''") & "%' "
                End If
                If txtCustoms_n.Text <> "" Then
                    StrSqlW = StrSqlW & "and Customs_n like '" & txtCustoms_n.Text.Replace("'", "''") & "%' "
                End If
                If txtCustoms_AccInvNum.Text <> "" Then
                    StrSqlW = StrSqlW & "and Customs_AccInvNum like '" & txtCustoms_AccInvNum.Text.Replace("'", "''") & "%' "
                End If

            Case 1
                ' Index 1 reads T_Rec_Det rows under T_Rec; its customs columns get the same
                ' aliases as in index 0, so both lists show the same headers there.
                StrSqlHead = "Select T_Rec_Det.ID,Purch_n,Warehouse,Part_n,Purch_Type,Invoice_n,Qty,Rec_d,Forwader," & _
                             "Customs_n as [Invoive No],Customs_d as [Invoive Date],Customs_ProfInvVal as [ProfInvVal],FNDCurrency as FCurrency," & _
                             "Customs_AccountInvVal as [AccountInvVal],VENCurrency as VCurrency,Customs_AccInvNum as [Invoice Number],VEN_d as [VEN-Date]  "

                StrSqlR = "from T_Rec Inner Join T_Rec_Det on (T_Rec.ID = T_Rec_Det.Rec_ID)  "
                StrSqlW = "where  1=1 "
                If txtPurch_n.Text <> "" Then
                    StrSqlW = StrSqlW & "and Purch_n like '" & txtPurch_n.Text.Replace("'", "''") & "%' "
                End If
                If txtCustoms_n.Text <> "" Then
                    StrSqlW = StrSqlW & "and Customs_n like '" & txtCustoms_n.Text.Replace("'", "''") & "%' "
                End If
                If txtCustoms_AccInvNum.Text <> "" Then
                    StrSqlW = StrSqlW & "and Customs_AccInvNum like '" & txtCustoms_AccInvNum.Text.Replace("'", "''") & "%' "
                End If
        End Select

        GetSQL = StrSqlHead & StrSqlR & StrSqlW

    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        ' Setting the index raises SelectedIndexChanged, which clears the three filter boxes,
        ' so the typed values are kept and put back before this search runs.
        If cboType.Text = "" Then
            Dim strPurch_n As String = txtPurch_n.Text
            Dim strCustoms_n As String = txtCustoms_n.Text
            Dim strCustoms_AccInvNum As String = txtCustoms_AccInvNum.Text
            cboType.SelectedIndex = 0
            txtPurch_n.Text = strPurch_n
            txtCustoms_n.Text = strCustoms_n
            txtCustoms_AccInvNum.Text = strCustoms_AccInvNum
        End If
        Call LoadGrid()
    End Sub

    ''' <summary>
    ''' Each repaint selects the current row so the highlight follows the current cell; the check
    ''' skips this while no rows are visible.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Opens frmCustom for the current row, or beeps when there is none.
    ''' </summary>
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim objfrmCustom As New frmCustom

        If grdListe.CurrentRowIndex >= 0 Then
            objfrmCustom.MdiParent = Me.MdiParent
            ' Column 0 is the hidden ID column, so the edit form gets the record key, not a shown
            ' value.
            objfrmCustom.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
            ' Gives frmCustom a reference back to this search form.
            objfrmCustom.frmListe = Me

            ' The type string tells frmCustom which of the two queries the ID came from.
            If cboType.SelectedIndex = 0 Then
                objfrmCustom.strType = "PIH"
            Else
                objfrmCustom.strType = "PST/PCU"
            End If
            objfrmCustom.Show()


        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' A double-click runs the same code as the edit button.
        Call btnBearbeiten.PerformClick()
    End Sub

    Private Sub frmCustomsSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboType.SelectedValue = "PIH"
    End Sub

    Private Sub SetBenutzerrechte()
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Close()
    End Sub

    Private Sub txtPurch_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPurch_n.KeyDown
        ' Enter in any filter box, or in cboType, runs the same search as the Search button.
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtCustoms_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustoms_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub txtCustoms_AccInvNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustoms_AccInvNum.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboType.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' The first filter box matches T_Deli.Ref_n for index 0 and Purch_n for index 1, so its
        ' label follows the type.
        If cboType.SelectedIndex = 0 Then
            Label1.Text = "Ref No"
        Else
            Label1.Text = "Purch No"
        End If
        ' Switching type always clears all three filters; this is why btnSuchen_Click keeps and
        ' restores them when it sets the index.
        Call btnClear.PerformClick()

    End Sub
End Class
