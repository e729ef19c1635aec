' Lists Intrastat shipment lines for a date range, drawn from two kinds of delivery detail, and
' offers search, a check for incomplete data, a report, a CSV export and an inactive toggle.
' GetSQL builds the one shared query that every action starts from; callers append a filter and or
' an ordering to it. The load and clear handlers preset the range to the previous calendar month.
' The row-level buttons depend on the query's column order: 0 is the delivery ID, 5 the delivery
' type, 12 the detail ID and 13 the inactive flag.
Imports System.Windows.Forms
Imports System.IO
Public Class frmIntrastat
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

#End Region
    ''' <summary>
    ''' Presets the previous month; in January the month wraps to December of the prior year. For
    ''' example, in March the range is 1 February to the last day of February, 28 or 29 as
    ''' DaysInMonth gives it. The dates reach the text boxes through implicit conversion to text.
    ''' </summary>
    Private Sub frmIntrastat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Month(Today) = 1 Then
            txtVon_d.Text = New Date(Year(Today) - 1, 12, 1)
            txtBis_d.Text = New Date(Year(Today) - 1, 12, Date.DaysInMonth(Year(Today) - 1, 12))
        Else
            txtVon_d.Text = New Date(Year(Today), Month(Today) - 1, 1)
            txtBis_d.Text = New Date(Year(Today), Month(Today) - 1, Date.DaysInMonth(Year(Today), Month(Today) - 1))
        End If

    End Sub
    ''' <summary>
    ''' Resets the range just as on load and drops the grid's table styles. It does not clear the
    ''' grid's data source.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If Month(Today) = 1 Then
            txtVon_d.Text = New Date(Year(Today) - 1, 12, 1)
            txtBis_d.Text = New Date(Year(Today) - 1, 12, Date.DaysInMonth(Year(Today) - 1, 12))
        Else
            txtVon_d.Text = New Date(Year(Today), Month(Today) - 1, 1)
            txtBis_d.Text = New Date(Year(Today), Month(Today) - 1, Date.DaysInMonth(Year(Today), Month(Today) - 1))
        End If
        grdListe.TableStyles.Clear()
    End Sub
    ''' <summary>
    ''' Shows only lines with missing data. This works because GetSQL ends inside its outer where
    ''' clause with a trailing space, so the "and (...)" group attaches to it. The null tests see
    ''' the derived table's raw columns, not the isnull-wrapped aliases of the outer select.
    ''' </summary>
    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        Cursor = Cursors.WaitCursor
        Dim sSQL As String
        sSQL = GetSQL()
        sSQL = sSQL & "and (Description is null or Description = '' "
        sSQL = sSQL & "or Type is null or Type = '' "
        sSQL = sSQL & "or Code is null or Code = '' "
        sSQL = sSQL & "or Weight is null "
        sSQL = sSQL & "or Quantity is null or Quantity = 0 "
        ' Ordinal 1 sorts by delivery ID.
        sSQL = sSQL & "or Price is null) order by 1"
        FillGrid(sSQL, grdListe)
        ' This relies on FillGrid having created table style 0 with at least 14 columns. A width
        ' of 0 hides the ID and DetID columns, which are still read by the row buttons.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 90
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(10).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(11).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(12).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(13).Width = 60
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same as the check but without the missing-data filter.
    ''' </summary>
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Cursor = Cursors.WaitCursor
        Dim sSQL As String
        sSQL = GetSQL()
        sSQL = sSQL & "order by 1"
        FillGrid(sSQL, grdListe)
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 90
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(10).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(11).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(12).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(13).Width = 60
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Unions XL detail lines with regular delivery detail lines. Each part is restricted by its
    ''' delivery type and master-data program type, and both parts keep only countries whose IntrJN
    ''' is nonzero. XL lines always count as quantity 1 at the part's exchange price. Regular lines
    ''' use the shipped quantity and the line price, and only positive quantities. Because this is a
    ''' plain union, identical rows from the two parts collapse into one. The string ends with the
    ''' outer where clause and a trailing space so callers can append more.
    ''' </summary>
    Public Function GetSQL() As String

        Dim sSQL As String
        sSQL = "select ID,Date,Item_n, "
        sSQL = sSQL & "isnull(Description, '') as Description, "
        sSQL = sSQL & "Deli_n,DType,Country, "
        sSQL = sSQL & "isnull(Type, '') Type, "
        sSQL = sSQL & "isnull(Code, '') Code, "
        sSQL = sSQL & "isnull(Weight,0) as weight, "
        sSQL = sSQL & "Quantity, "
        sSQL = sSQL & "isnull(Price,0) as price, "
        sSQL = sSQL & "DetID,ISInaktiv as Inactiv "
        sSQL = sSQL & "from "
        sSQL = sSQL & "(select T_Deli.ID,T_Deli.Date_d as Date,T_Deli_XL_Det.Part_n as Item_n, "
        sSQL = sSQL & "CustValDesc as Description, "
        sSQL = sSQL & "T_Deli.Deli_n,T_Deli.Type as DType,T_Intrastat_Land.[2-code] as Country, "
        sSQL = sSQL & "T_ActType.Zusatz as Type, "
        ' Parts whose description starts with 'board' get a fixed tariff code and a weight of '0'
        ' instead of the part's own values.
        sSQL = sSQL & "case substring(T_Part.ItemDesc, 1, 5) when 'board' then '8473 3010' else T_Part.Custtarif_n end as Code, "
        sSQL = sSQL & "case substring(T_Part.ItemDesc, 1, 5) when 'board' then '0' else T_Part.Netweight end as Weight, "
        sSQL = sSQL & "1 as Quantity, "
        sSQL = sSQL & "ISInaktiv ,T_Deli_XL_Det.ID as DetID, "
        sSQL = sSQL & "T_Part.ExchangePrice as Price "
        sSQL = sSQL & "from T_Part "
        sSQL = sSQL & "inner join T_Deli_XL_Det on T_Part.PART_n = T_Deli_XL_Det.Part_n "
        sSQL = sSQL & "inner join T_Deli on T_Deli_XL_Det.Deli_ID = T_Deli.ID "
        sSQL = sSQL & "inner join T_Intrastat_Land on T_Deli.Land_ID = T_Intrastat_Land.ID "
        sSQL = sSQL & "inner join T_Masterdata T_ActType on T_Deli.Activity = T_ActType.GLong "
        sSQL = sSQL & "inner join T_Mastertype on T_Mastertype.ID = T_ActType.Type_ID "
        sSQL = sSQL & "where T_Deli.Type = 'XL' "
        sSQL = sSQL & "and T_Mastertype.PrgType ='ITXL' "
        sSQL = sSQL & "and T_Intrastat_Land.IntrJN <> 0 "
        sSQL = sSQL & "union "
        sSQL = sSQL & "select T_Deli.ID,T_Deli.Date_d,T_Deli_Det.Item_n, "
        sSQL = sSQL & "CustValDesc as Description, "
        sSQL = sSQL & "T_Deli.Deli_n,T_Deli.Type as DType,T_Intrastat_Land.[2-code], "
        sSQL = sSQL & "T_ActType.Zusatz as Type, "
        sSQL = sSQL & "case substring(T_Part.ItemDesc, 1, 5) when 'board' then '8473 3010' else T_Part.Custtarif_n end, "
        sSQL = sSQL & "case substring(T_Part.ItemDesc, 1, 5) when 'board' then '0' else T_Part.Netweight end, "
        sSQL = sSQL & "T_Deli_Det.QtyShiped, "
        sSQL = sSQL & "ISInaktiv ,T_Deli_Det.ID as DetID, "
        sSQL = sSQL & "T_Deli_Det.Price "

        sSQL = sSQL & "from T_Part "
        sSQL = sSQL & "inner join T_Deli_Det on  T_Part.PART_n = T_Deli_Det.Item_n "
        sSQL = sSQL & "inner join T_Deli on T_Deli_Det.Deli_ID = T_Deli.ID "
        sSQL = sSQL & "inner join T_Intrastat_Land on T_Deli.Land_ID = T_Intrastat_Land.ID "
        sSQL = sSQL & "inner join T_Masterdata T_ActType on T_Deli.Activity = T_ActType.GLong "
        sSQL = sSQL & "inner join T_Mastertype on T_Mastertype.ID = T_ActType.Type_ID "
        sSQL = sSQL & "where T_Deli.Type = 'Deli' "
        sSQL = sSQL & "and T_Mastertype.PrgType ='ITPa' "
        sSQL = sSQL & "and T_Deli_Det.QtyShiped > 0"
        sSQL = sSQL & "and T_Intrastat_Land.IntrJN <> 0) as Intrastat "

        ' Between is inclusive at both ends.
        sSQL = sSQL & "where Date between " & TxtToDB(txtVon_d.Text) & " and " & TxtToDB(txtBis_d.Text) & " "

        ' Inactive lines are included only when the checkbox is checked.
        If Not chkInactiv.Checked Then
            sSQL = sSQL & "and ISInaktiv = 0 "
        End If

        Return sSQL
    End Function

    Private Sub grdListe_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Reselects the current row on every repaint so it stays highlighted. This is skipped when
        ' no rows are visible.
        If grdListe.VisibleRowCount > 0 Then grdListe.Select(grdListe.CurrentCell.RowNumber)
    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim sStNr As String

        sStNr = GetWert("select Value from T_Parameter where PrgValue = 'StNr'")

        ' Substring(7) removes the leading "select " so the tax number can be put in front as a
        ' literal first column, with its quotes doubled. That shift makes ordinal 2 the delivery
        ' ID, giving the same order as the grid.
        llaReport.DataSource = GetDataSet("Select ('" & Replace(sStNr, "'", "''") & "') as StNr, " & GetSQL.Substring(7) & " order by 2")
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\Intrastat.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False

        llaReport.ConvertCRLF = True
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

        Try
            ' Holding Ctrl while clicking opens the report designer instead of the preview.
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If

        Catch ex As Exception
            ' An empty result is reported as "no search results"; any other failure shows the
            ' exception message.
            If CType(llaReport.DataSource, DataSet).Tables(0).Rows.Count = 0 Then
                MsgBox("Keine Suchergebnisse!")
            Else
                MsgBox(ex.Message)
            End If
        End Try

    End Sub

    Private Sub btnDeli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeli.Click
        Dim NewMDIChild As New frmDeli()
        'Set the Parent Form of the Child window.
        NewMDIChild.MdiParent = Me.MdiParent
        ' Column 0 of the current row carries the delivery ID that the child form opens.
        NewMDIChild.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
        NewMDIChild.Show()
    End Sub

    Private Sub btnInaktiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInaktiv.Click
        ' The grid cell and the database are flipped separately. Column 5 picks the table, column
        ' 12 gives the detail row ID, and 1-ISInaktiv turns 0 into 1 and 1 into 0.
        grdListe.Item(grdListe.CurrentRowIndex, 13) = Not (grdListe.Item(grdListe.CurrentRowIndex, 13))
        If grdListe.Item(grdListe.CurrentRowIndex, 5) = "XL" Then
            ExecuteSQL("Update T_Deli_XL_Det set ISInaktiv=1-ISInaktiv where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 12), 30)
        Else
            ExecuteSQL("Update T_Deli_Det set ISInaktiv=1-ISInaktiv where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 12), 30)
        End If
    End Sub

    ''' <summary>
    ''' Writes one semicolon-separated line per query row. Each line holds a running number from 1,
    ''' the start date's two-digit month and its year, and the line's fields. The query carries no
    ''' order by, so the row order is not fixed by the SQL.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim openFile As New SaveFileDialog
        openFile.Filter = "csv-Dateien (*.csv)|*.csv"
        If (openFile.ShowDialog() = DialogResult.OK) Then
            Dim dsIntrastat As DataSet = GetDataSet(GetSQL)
            Dim i As Integer = 1
            Dim sCSV As String = ""
            For Each tempRow As DataRow In dsIntrastat.Tables(0).Rows
                sCSV = sCSV & i & ";"
                sCSV = sCSV & CDate(txtVon_d.Text).Month.ToString("00") & ";"
                sCSV = sCSV & CDate(txtVon_d.Text).Year & ";"
                sCSV = sCSV & tempRow("Country") & ";"
                sCSV = sCSV & tempRow("Type") & ";"
                ' Spaces are removed before taking 8 characters; a code shorter than that,
                ' including an empty one, is taken whole.
                Dim sCode As String = tempRow("Code").ToString().Replace(" ", "")
                sCSV = sCSV & sCode.Substring(0, Math.Min(8, sCode.Length)) & ";"
                ' Semicolons in the description become commas so the field count per line stays
                ' fixed.
                sCSV = sCSV & tempRow("Description").replace(";", ",") & ";"
                ' Math.Round without a mode rounds halves to even, so 2.5 becomes 2 and 3.5
                ' becomes 4.
                sCSV = sCSV & Math.Round(CDbl(tempRow("Weight"))) & ";"
                sCSV = sCSV & tempRow("Quantity") & ";"
                ' The price goes into exactly one of two value columns, depending on whether Type
                ' is "11". For example, a price of 12.6 with Type "11" gives "13;0;", and with any
                ' other type it gives "0;13;".
                sCSV = sCSV & IIf(tempRow("Type") = "11", Math.Round(CDbl(tempRow("Price"))), "0") & ";"
                sCSV = sCSV & IIf(tempRow("Type") = "11", "0", Math.Round(CDbl(tempRow("Price")))) & ";"
                sCSV = sCSV & vbCrLf
                i += 1
            Next
            ' The file is overwritten, not appended, and Encoding.UTF8 writes a byte order mark
            ' first.
            Dim OutputFile As StreamWriter = New StreamWriter(openFile.FileName, False, System.Text.Encoding.UTF8)
            OutputFile.WriteLine(sCSV)
            OutputFile.Close()
        End If
    End Sub
End Class
