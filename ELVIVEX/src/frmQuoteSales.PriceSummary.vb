' Types the price summary of a quote into a table in a late-bound Word-style document, and lets
' the user pick the customer address for the quote. The summary converts the total from the chosen
' currency into euros and then applies the discount and VAT.
Imports BriteVan
Imports ELVIVEX.basGlobaleFunktionen
Imports ELVIVEX.basDataAccess

Partial Public Class frmQuoteSales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value is typed at the current selection, and MoveRight by cell steps to the next slot,
    ''' so the number of moves must match the table layout. txtDiscount holds the factor that is
    ''' kept, not the rate that is removed.
    ''' </summary>
    Private Sub PrintPriceSummary(oApp As Object, dblTot As Double)

        With oApp
            .Selection.TypeText(Text:=cboCurrency.SelectedValue & Format(dblTot, " #,##0.00"))
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.MoveRight(Unit:=wdCell)

            .Selection.TypeText(Text:="EUR/" & cboCurrency.SelectedValue & " Exchange Rate:")
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.TypeText(Text:=txtExRate.Text)

            .Selection.MoveRight(Unit:=wdCell)
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.TypeText(Text:=Format(dblTot / txtExRate.Text, "#,##0.00 €"))
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.TypeText(Text:=(1.0 - mvn(txtDiscount.Text)) * 100.ToString & "% Discount")
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.TypeText(Text:=Format(-dblTot / txtExRate.Text * (1.0 - mvn(txtDiscount.Text)), "#,##0.00 €"))
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.TypeText(Text:=strGetParameter("MwSt") & "% Vat:")
            .Selection.MoveRight(Unit:=wdCell)
            ' Example: a total of 1000 at rate 2 gives 500 €. A factor of 0.75 shows 25% and -125
            ' €. With MwSt 20, the VAT is 75 € and the gross is 450 €.
            .Selection.TypeText(Text:=Format(dblTot / txtExRate.Text * mvn(txtDiscount.Text) * strGetParameter("MwSt") / 100, "#,##0.00 €"))
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.MoveRight(Unit:=wdCell)
            .Selection.TypeText(Text:=Format(dblTot / txtExRate.Text * mvn(txtDiscount.Text) * (1.0 + strGetParameter("MwSt") / 100), "#,##0.00 €"))

        End With
    End Sub


    Private Sub btnCust_Click(sender As Object, e As System.EventArgs) Handles btnCust.Click
        Dim openEmpl As New frmEmailSuchen

        If openEmpl.ShowDialog = DialogResult.OK Then
            ' Column 0 of the selected grid row holds the address ID, which then fetches the
            ' formatted address text.
            intAdreID = openEmpl.grdKunde(openEmpl.grdKunde.CurrentRowIndex, 0)
            txtQuote_ad.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intAdreID)
        End If
    End Sub

    Private Sub btnPrintSalesQuoteLogo_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintSalesQuoteLogo.Click
        PrintSalesQuote(True)
    End Sub

End Class
