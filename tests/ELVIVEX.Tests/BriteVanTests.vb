Imports ELVIVEX

Public Class BriteVanTests
    ''' <summary>
    ''' Builds a three-row table named "Inhalt" with columns in the order ID (integer), Purch_type,
    ''' Purch_n. The grid test binds to it by that table name, and the combo test addresses its
    ''' columns by the indexes 0, 1 and 2.
    ''' </summary>
    Private Function dtGetTable() As DataTable
        Dim dtTable As New DataTable("Inhalt")
        dtTable.Columns.Add("ID", GetType(Integer)) : dtTable.Columns.Add("Purch_type") : dtTable.Columns.Add("Purch_n")
        dtTable.Rows.Add(4, "PST", "P-1") : dtTable.Rows.Add(7, "POT", "P-2") : dtTable.Rows.Add(9, "PCU", "P-3")
        Return dtTable
    End Function

    <Fact>
    Public Sub strGetSelID_JoinsColumnOfSelectedRows()
        Using frm As New Form, grd As New BriteVan.clsDatagrid
            Dim dasDB As New DataSet("Grid")
            dasDB.Tables.Add(dtGetTable)
            frm.Controls.Add(grd)
            grd.SetDataBinding(dasDB, "Inhalt")
            ' With no row selected, the joined string is empty, not Nothing.
            Assert.Equal("", grd.strGetSelID(0))
            grd.Select(0) : grd.Select(2)
            ' Rows 0 and 2 give the IDs 4 and 9 from column 0. They are joined with a comma and no
            ' space, in row order.
            Assert.Equal("4,9", grd.strGetSelID(0))
            Assert.Equal("P-1,P-3", grd.strGetSelID(2))
        End Using
    End Sub

    <Fact>
    Public Sub ExportCsv_QuoteInAValueStaysInsideItsField()
        Dim dtTable As DataTable = dtGetTable()
        dtTable.Rows(0)("Purch_n") = "Rohr 3"" lang"
        Dim strDatei As String = IO.Path.GetTempFileName()
        BriteVan.clsDataGridView.Export(dtTable, BriteVan.clsDataGridView.ExportFormat.CSV, strDatei)
        Using prs As New Microsoft.VisualBasic.FileIO.TextFieldParser(strDatei) With {.Delimiters = {";"}, .HasFieldsEnclosedInQuotes = True}
            ' The first ReadFields consumes the header line, so the second call returns the first
            ' data row.
            prs.ReadFields()
            ' The embedded double quote must be escaped inside a quoted field. Only then does the
            ' parser return "Rohr 3"" lang" as one field rather than splitting or truncating it.
            Assert.Equal({"4", "PST", "Rohr 3"" lang"}, prs.ReadFields())
        End Using
    End Sub

    <Fact>
    Public Sub ComboDrawsColumnsByIndexAndHidesWidthZero()
        Using cbo As New BriteVan.clsComboBox
            cbo.DisplayMember = "Purch_n"
            Dim objRow = dtGetTable.DefaultView(0)
            ' With no widths set, only the DisplayMember column is drawn, and it takes the whole
            ' width of 200.
            Assert.Equal({New KeyValuePair(Of String, Integer)("P-1", 200)}, cbo.GetItemTexts(objRow, False, 200))
            ' Widths are keyed by column index, not by the order of Add. Width 0 hides ID, and the
            ' output follows column order: index 1 at 40, then index 2 at 120.
            cbo.ColumnWidthCol.Add(2, 120) : cbo.ColumnWidthCol.Add(0, 0) : cbo.ColumnWidthCol.Add(1, 40)
            Assert.Equal({New KeyValuePair(Of String, Integer)("PST", 40), New KeyValuePair(Of String, Integer)("P-1", 120)}, cbo.GetItemTexts(objRow, False, 200))
            ' With the second argument True, only the display member is returned at the full 200,
            ' even though widths are set.
            Assert.Equal({New KeyValuePair(Of String, Integer)("P-1", 200)}, cbo.GetItemTexts(objRow, True, 200))
        End Using
    End Sub

    <Fact>
    Public Sub CheckedComboTextJoinsCheckedNames()
        Using cbo As New CheckedComboBox
            cbo.Items.Add(New CCBoxItem("Kunde", 1)) : cbo.Items.Add(New CCBoxItem("Lieferant", 2)) : cbo.Items.Add(New CCBoxItem("Partner", 3))
            cbo.DisplayMember = "Name"
            cbo.ValueSeparator = "; "
            ' Items are checked directly through CheckedItems. Text joins their Name values in
            ' item order with ValueSeparator, so items 0 and 2 give "Kunde; Partner".
            cbo.CheckedItems.Add(cbo.Items(0)) : cbo.CheckedItems.Add(cbo.Items(2))
            Assert.Equal("Kunde; Partner", cbo.Text)
            ' Setting SelectedIndex to -1 clears Text to the empty string.
            cbo.SelectedIndex = -1
            Assert.Equal("", cbo.Text)
        End Using
    End Sub
End Class
