' Fills a Word quote document from the current form and the stored quote lines. It saves the form
' first, then starts Word through late-bound automation and opens one of two templates depending
' on the logo flag. It then walks the template's bookmarks and table cells, typing header fields
' and contact data looked up from the database, placing a picture, listing the non-optional items
' with their total, pasting the long descriptions as RTF through the clipboard, and listing the
' optional items and the conditions. Every value lands by cursor position, so the template's table
' layout and the order of MoveRight calls must match exactly.
Imports BriteVan.TextBox
Imports BriteVan.ComboBox
Imports BriteVan.Form
Imports Microsoft

Partial Public Class frmQuoteSales
    Inherits System.Windows.Forms.Form

    Private Sub PrintSalesQuote(ByVal blnLogo As Boolean)
        'speichern
        If Not SaveData() Then Exit Sub

        ' Declared as Object, so every Word call is late-bound and resolved at runtime; no Word
        ' interop types are referenced.
        Dim wdApp, wdDoc As Object
        ' dblSum_e collects the non-optional line totals and dblSum_o the optional ones; both are
        ' reset before use further down.
        Dim dblSum_e, dblSum_o As Double

        Dim dtArtikeldaten As DataTable
        Dim dr_sum, dr_short, dr, dr_osum, dr_o As DataRow
        Try
            '           Die Daten aus dem Formular werden in die Vorlage geschrieben und das Dokument wird eingefügt

            wdApp = CreateObject("Word.Application") 'App

            With wdApp

                ' Word is shown at once, so the user watches the fill and the document stays open
                ' for editing after the method returns.
                .Visible = True

                If blnLogo Then
                    ' The flag only selects which stored template path is used; every bookmark
                    ' used below must exist in both templates.
                    wdDoc = .Documents.Add(strGetParameter("WSQL"))    'Hinzufügen einer Vorlage für Quote
                Else
                    wdDoc = .Documents.Add(strGetParameter("WSQp"))    'Hinzufügen einer Vorlage für Quote
                End If

                '-----Adresse-------
                .ActiveDocument.Bookmarks("Adresse").Select()
                .Selection.TypeText(Text:=txtQuote_ad.Text)

                '-----Angebots-Nr-------
                .Selection.GoTo(What:=wdGoToBookmark, Name:="Quote_n")
                ' The quote number is the order type value, the number text and the activity value
                ' joined without separators, e.g. "A", "123", "X" gives "A123X".
                .Selection.TypeText(Text:=cboOrder_type.SelectedValue & txtQUOTE_n.Text & cboActivity.SelectedValue)
                ' Each field is followed by two cell moves, which puts the next value two cells
                ' further on; inserting or removing a cell in the template shifts every later
                ' value.
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '-----Datum------
                .Selection.TypeText(Text:=Format(Now, "d"))
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '-----Kontakt-------
                .Selection.TypeText(Text:=cboContact.Text)
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '-----Durchwahl-------
                .Selection.TypeText(Text:=mvs(GetWert("Select Tel from T_User where UserShort=(Select T_MasterData.GShort from T_Masterdata inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng'and T_MasterData.GLong=" & TxtToDB(cboContact.SelectedValue) & ")")))

                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '-----Kontaktperson-und-Daten-------
                .Selection.MoveRight(Unit:=wdCell)
                ' Together with the two moves above, these skip the contact person row without
                ' typing anything into it.
                .Selection.MoveRight(Unit:=wdCell)

                '-----E-Mail-------
                .Selection.TypeText(Text:=mvs(GetWert("Select Absender from T_User where UserShort=(Select T_MasterData.GShort from T_Masterdata inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng'and T_MasterData.GLong=" & TxtToDB(cboContact.SelectedValue) & ")")))

                '-----Produkt-------
                .Selection.GoTo(What:=wdGoToBookmark, Name:="Product")
                .Selection.TypeText(Text:=txtProdukt.Text)
                '------Bild einsetzen---------
                .ActiveDocument.Bookmarks("pic").Select()
                ' The picture comes from the part at position 1. If there is no stored picture or
                ' its file is missing, the bookmark stays empty and the fill goes on.
                Dim strPic As String = mvs(GetWert("Select Pic from T_Part where ID=(Select Part_ID from T_Quote_Det where Pos=1 and Quot_ID=" & intID & ")"))
                If strPic <> "" AndAlso System.IO.File.Exists(strPic) Then
                    ' With LinkToFile False and SaveWithDocument True, the picture is embedded, so
                    ' the document does not depend on the file path afterwards.
                    .Selection.InlineShapes.AddPicture(FileName:=strPic, LinkToFile:=False, SaveWithDocument:=True)
                End If

                .ActiveDocument.Bookmarks("Artikelüberschrift").Select()

                ' The item heading repeats the same composed quote number as the header.
                .Selection.TypeText(Text:=cboOrder_type.SelectedValue & txtQUOTE_n.Text & cboActivity.SelectedValue)

                '---------------------------------
                dblSum_e = 0
                dblSum_o = 0
                'Summe ermitteln
                dtArtikeldaten = GetDataSet("Select T_Quote_Det.Pos,T_Part.Part_n,T_Quote_Det.Qty,T_Quote_Det.ItemDesc,T_Quote_Det.Price,DescLong from T_Quote_Det inner join T_Part on T_Quote_Det.Part_ID=T_Part.ID where Optional=0 and Quot_ID=" & intID).Tables(0)
                For Each dr_sum In dtArtikeldaten.Rows
                    ' Each line total is rounded to two decimals before adding, e.g. 19.99 × 3 =
                    ' 59.97 plus 5.50 × 2 = 11.00 gives 70.97.
                    dblSum_e += Math.Round(dr_sum("Price") * dr_sum("Qty"), 2)
                Next
                'Preisinfo einsetzen
                .Selection.GoTo(What:=wdGoToBookmark, Name:="PricingSum")
                ' Called with the selection sitting on the PricingSum bookmark, together with the
                ' non-optional total just computed.
                PrintPriceSummary(wdApp, dblSum_e)

                '---------------------------------

                .ActiveDocument.Bookmarks("Artikel").Select()

                'Artikel einfügen
                For Each dr_short In dtArtikeldaten.Rows
                    ' The short list writes four cells per row (position, part number,
                    ' description, price) and moves after each, including the last, so the next
                    ' row starts in its first cell; Qty is not printed.
                    .Selection.TypeText(Text:=dr_short("Pos").ToString)
                    .Selection.MoveRight(Unit:=wdCell)
                    .Selection.TypeText(Text:=dr_short("Part_n"))
                    .Selection.MoveRight(Unit:=wdCell)

                    .Selection.TypeText(Text:=dr_short("ItemDesc"))
                    .Selection.MoveRight(Unit:=wdCell)
                    ' The currency value is prefixed to the price formatted with a leading space
                    ' and two decimals, e.g. 1234.5 becomes " 1,234.50", with separators following
                    ' the current culture.
                    .Selection.TypeText(Text:=cboCurrency.SelectedValue & Format(dr_short("Price"), " #,##0.00"))
                    .Selection.MoveRight(Unit:=wdCell)
                Next

                'Things to take care of:
                '1. the description isn't always in RichText Format. If it's in Unicode, it is not -> else the next line throws Exceptions!!
                '2. If description is set externally as ".TEXT", the Rtf is auto-generated, but the text is cut! Setting the text ALWAYS uses clipboard data!

                'Artikel_long einfügen
                .Selection.GoTo(What:=wdGoToBookmark, Name:="Artikel_lang")

                ' The same non-optional query runs again, so the long list gets a fresh table with
                ' the same rows as the short list.
                dtArtikeldaten = GetDataSet("Select T_Quote_Det.Pos,T_Part.Part_n,T_Quote_Det.Qty,T_Quote_Det.ItemDesc,T_Quote_Det.Price,DescLong from T_Quote_Det inner join T_Part on T_Quote_Det.Part_ID=T_Part.ID where Optional=0 and Quot_ID=" & intID).Tables(0)

                For Each dr In dtArtikeldaten.Rows
                    'Pos einsetzen
                    .Selection.TypeText(Text:=dr("Pos").ToString)
                    .Selection.MoveRight(Unit:=wdCell)

                    'Artikeldaten einsetzen
                    .Selection.TypeText(Text:=dr("Part_n"))
                    .Selection.MoveRight(Unit:=wdCell)

                    ' Formatting is set before the description is typed: bold Arial, left-aligned
                    ' (0), automatic colour (0) and no underline (0), so template styles in that
                    ' cell do not carry over.
                    .Selection.Font.Bold = True
                    .Selection.ParagraphFormat.Alignment = 0
                    .Selection.Paragraphs.Outdent()
                    .Selection.Font.Name = "Arial"
                    .Selection.Font.ColorIndex = 0
                    .Selection.Font.Underline = 0

                    'Geben Sie die Schriftart ein                

                    .Selection.TypeText(Text:=dr("ItemDesc"))
                    .Selection.MoveRight(Unit:=wdCell)

                    .Selection.TypeText(Text:=cboCurrency.SelectedValue & Format(dr("Price"), " #,##0.00"))
                    .Selection.MoveRight(Unit:=wdCell)

                    ' Only rows with a long description take the extra moves and paste; other rows
                    ' continue with the next position directly after the price cell.
                    If mvs(dr("DescLong")) <> "" Then
                        'Rtf über das Clipboard einfügen, nicht als Unicode-Text
                        .Selection.MoveRight(Unit:=wdCell)
                        .Selection.MoveRight(Unit:=wdCell)

                        ' Bold is switched off before pasting here; the optional-items loop below
                        ' does not do this.
                        .Selection.Font.Bold = False

                        Clipboard.Clear()
                        ' Putting the text on the clipboard as RTF and pasting lets Word interpret
                        ' the RTF markup instead of showing it as raw text; whatever the user had
                        ' on the clipboard is replaced.
                        Clipboard.SetText(dr("DescLong").ToString, TextDataFormat.Rtf)
                        .Selection.Paste()


                        .Selection.Font.Name = "Arial"

                        ' Two moves take the selection past the description to the next row's
                        ' position cell.
                        .Selection.MoveRight(Unit:=wdCell)
                        .Selection.MoveRight(Unit:=wdCell)

                    End If
                Next
                '---------------------------------------------
                'Summe der Optionalen Artikel ermitteln
                dtArtikeldaten = GetDataSet("Select T_Quote_Det.Pos,T_Part.Part_n,T_Quote_Det.Qty,T_Quote_Det.ItemDesc,T_Quote_Det.Price,DescLong from T_Quote_Det inner join T_Part on T_Quote_Det.Part_ID=T_Part.ID where Optional=1 and Quot_ID=" & intID).Tables(0)
                For Each dr_osum In dtArtikeldaten.Rows
                    ' Optional lines are summed with the same two-decimal rounding per line as the
                    ' main total.
                    dblSum_o += Math.Round(dr_osum("Price") * dr_osum("Qty"), 2)
                Next

                'Artikel einfügen
                .Selection.GoTo(What:=wdGoToBookmark, Name:="Optional")
                ' The optional list mirrors the long list above, cell for cell, so both template
                ' tables need the same layout.
                For Each dr_o In dtArtikeldaten.Rows
                    .Selection.TypeText(Text:=dr_o("Pos").ToString)
                    .Selection.MoveRight(Unit:=wdCell)
                    .Selection.TypeText(Text:=dr_o("Part_n"))
                    .Selection.MoveRight(Unit:=wdCell)

                    .Selection.Font.Bold = True
                    .Selection.ParagraphFormat.Alignment = 0
                    .Selection.Paragraphs.Outdent()
                    .Selection.Font.Name = "Arial"
                    .Selection.Font.ColorIndex = 0
                    .Selection.Font.Underline = 0

                    'Geben Sie die Schriftart ein                

                    .Selection.TypeText(Text:=dr_o("ItemDesc"))
                    .Selection.MoveRight(Unit:=wdCell)

                    .Selection.TypeText(Text:=cboCurrency.SelectedValue & Format(dr_o("Price"), " #,##0.00"))
                    .Selection.MoveRight(Unit:=wdCell)

                    If mvs(dr_o("DescLong")) <> "" Then
                        'Rtf über das Clipboard einfügen, nicht als Unicode-Text
                        .Selection.MoveRight(Unit:=wdCell)
                        .Selection.MoveRight(Unit:=wdCell)

                        Clipboard.Clear()
                        Clipboard.SetText(dr_o("DescLong").ToString, TextDataFormat.Rtf)
                        .Selection.Paste()


                        .Selection.Font.Name = "Arial"

                        .Selection.MoveRight(Unit:=wdCell)
                        .Selection.MoveRight(Unit:=wdCell)

                    End If

                Next

                'Konditionen einfügen
                .Selection.GoTo(What:=wdGoToBookmark, Name:="Conditions")

                '-----Vorgang-----

                .Selection.TypeText(Text:=txtPO.Text)

                ' The conditions are typed in a fixed order: order reference, place and date,
                ' delivery time, validity, price terms, warranty, remark with payment, shipping;
                ' each needs two moves to its next value cell.
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)
                '---Ort-- Datum

                .Selection.TypeText(Text:="Musterstadt," & vbCrLf & Format(Now, "d"))
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '---Lieferzeit--

                .Selection.TypeText(Text:=txtDeliTime.Text)
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                'Gültigkeitsdauer
                .Selection.TypeText(Text:=cboValidity.Text)
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '----Preisstellung---

                .Selection.TypeText(Text:=cboPrices.Text)
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '---Garantie---

                .Selection.TypeText(Text:=cboWarranty.Text)
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '---ZahlKondi---

                .Selection.TypeText(Text:=txtPrint_Rem.Text & vbCrLf & cboPayment.Text)
                ' The print remark and the payment term share one cell, separated by a line break.
                .Selection.MoveRight(Unit:=wdCell)
                .Selection.MoveRight(Unit:=wdCell)

                '---Export/Versand---

                .Selection.TypeText(Text:=cboShipping.Text)

                'AGBs hier im Dokument suchen und ändern
                If chkAGB.Checked Then
                    ' When unchecked, the AGBs bookmark keeps whatever text the template has
                    ' there.
                    .Selection.GoTo(What:=wdGoToBookmark, Name:="AGBs")
                    .Selection.TypeText(Text:="Our 'General Terms of Sale and Delivery' apply (available upon request)")
                End If

                ' View type 3 switches the window to Word's print layout view.
                .ActiveWindow.View.Type = 3
            End With
        Catch ex As Exception
            ' Only the message is shown; Word stays open with the document filled up to the step
            ' that failed.
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
