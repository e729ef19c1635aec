''' <summary>
''' Searches warehouse loan records joined to their parts and shows the hits in a grid. Each search
''' button press, or Enter in a text box other than the serial number box, sends control to
''' LoadGrid, which gets its query from GetSQL. GetSQL builds the query from whichever of the four
''' text boxes are filled in. LoadGrid then sizes the grid columns and shows the hit count. Printing
''' runs its own unfiltered query and hands the result to a List &amp; Label report.
''' </summary>
Public Class frmLoanList
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region
    ''' <summary>
    ''' Empties every filter box before reloading, so the grid falls back to the unfiltered list of
    ''' all loans.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtLoan_n.Text = ""
        txtPart_n.Text = ""
        txtItemDesc.Text = ""
        txtSN.Text = ""

        LoadGrid()

    End Sub
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click

        LoadGrid()

    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click

        Close()

    End Sub
    Sub LoadGrid()

        Dim MySQL As String

        MySQL = GetSQL()
        If MySQL = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL ends every clause with a space, so this can be appended directly.
        MySQL = MySQL + "order by Loan_n"

        basDataAccess.FillGrid(MySQL, grdListe)

        ' Widths follow the select list order in GetSQL, so column 0 is the hidden ID and column 4
        ' is ItemDesc.
        grdListe.TableStyles(0).GridColumnStyles.Item(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles.Item(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles.Item(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles.Item(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles.Item(4).Width = 300
        ' Counts the rows of the first table in the DataSet bound to the grid.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

    End Sub
    Function GetSQL() As String
        Dim strSelectPart As String
        Dim strFromPart As String
        Dim strWherePart As String

        strSelectPart = "Select " & "T_Warehouse_Loan.ID,Loan_n,Part_n,SN, " & _
        "T_Warehouse_Loan.ItemDesc,Place,T_Warehouse_Loan.Bin "


        strFromPart = "from T_Warehouse_Loan inner join " & _
        "T_Part on T_Warehouse_Loan.Part_ID=T_Part.ID "

        ' The always-true condition lets each filter below start with "and" no matter which boxes
        ' are filled.
        strWherePart = "where  1=1 "

        If txtLoan_n.Text <> "" Then
            ' Single quotes are doubled so a quote typed in the box stays inside the SQL string
            ' literal. Loan and part numbers match as prefixes, so "AB" becomes "like 'AB%'".
            strWherePart = strWherePart & "and Loan_n like '" & Replace(txtLoan_n.Text, "'", "''") & "%' "
        End If
        If txtPart_n.Text <> "" Then
            strWherePart = strWherePart & "and Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "%' "
        End If
        If txtItemDesc.Text <> "" Then
            ' Description and serial number match anywhere in the text, so "AB" becomes "like
            ' '%AB%'".
            strWherePart = strWherePart & "and T_Warehouse_Loan.ItemDesc like '%" & Replace(txtItemDesc.Text, "'", "''") & "%' "
        End If
        If txtSN.Text <> "" Then
            strWherePart = strWherePart & "and SN like '%" & Replace(txtSN.Text, "'", "''") & "%' "
        End If

        GetSQL = strSelectPart + strFromPart + strWherePart

    End Function

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint

        If grdListe.VisibleRowCount > 0 Then
            ' Selecting the current row on every repaint keeps it highlighted after the grid
            ' redraws.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub frmLoanList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The report ignores the search boxes and always lists every loan, sorted by part number.
        llaReport.DataSource = GetDataSet("SELECT " & _
                                          "T_Part.Part_n," & _
                                          "T_Warehouse_Loan.Loan_n," & _
                                          "T_Warehouse_Loan.SN," & _
                                          "T_Warehouse_Loan.ItemDesc," & _
                                          "T_Warehouse_Loan.Bin," & _
                                          "T_Warehouse_Loan.Place " & _
                                          "FROM " & _
                                          "T_Warehouse_Loan " & _
                                          "INNER JOIN " & _
                                          "T_Part " & _
                                          "ON " & _
                                          "(T_Warehouse_Loan.Part_ID = T_Part.ID) " & _
                                          "ORDER BY " & _
                                          "T_Part.Part_n ASC")

        ' The report layout file is expected in the application folder.
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\LoanerStatus.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        Try
            ' Holding Ctrl while clicking opens the report designer instead of the print preview.
            If System.Windows.Forms.Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If

        Catch ex As Exception
            ' A failure on an empty result set is reported as "no search results" rather than with
            ' the raw error text.
            If DirectCast(llaReport.DataSource, DataSet).Tables(0).Rows.Count = 0 Then
                MsgBox("Keine Suchergebnisse!")
            Else
                MsgBox(ex.Message)
            End If
        End Try


    End Sub

    Private Sub txtLoan_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLoan_n.KeyDown
        ' Enter in this box runs the same search as the search button.
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()

    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()

    End Sub


    Private Sub txtItemDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemDesc.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub
End Class
