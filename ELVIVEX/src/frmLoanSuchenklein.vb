Imports System.Data.SqlClient
Imports BriteVan.clsControls


''' <summary>
''' Searches warehouse loan records joined to their parts and lets the user pick one in a modal
''' dialog. Pressing Enter in any filter box runs the same search as the search button, which builds
''' a query with GetSQL, fills grdListe and sets its column widths. The dialog closes with OK, by
''' button or double-click, only while the grid shows rows. The close button returns Cancel.
''' </summary>
Public Class frmLoanSuchenklein

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starting the WHERE clause with 1=1 lets each filled box add its own "and" term, so empty
    ''' boxes list every loan. Quotes are doubled for SQL literals: a loan entry of AB'1 gives
    ''' Loan_n like 'AB''1%'.
    ''' </summary>
    Function GetSQL() As String
        Dim strSQL, strFrom, strWhere As String

        ' The eleven selected columns, in this order, are grid indexes 0 to 10 that
        ' btnSuchen_Click sizes, so adding or reordering one shifts every width.
        strSQL = "Select T_Warehouse_Loan.ID,Loan_n,Part_n,T_Warehouse_Loan.ItemDesc,Place,SN,T_Warehouse_Loan.ItemDesc,Place,Bin,Status,Problem "
        strFrom = "from T_Warehouse_Loan inner join T_Part on T_Warehouse_Loan.Part_ID=T_Part.ID "
        strWhere = "where  1=1 "

        If Me.txtLoan_n.Text <> "" Then
            strWhere = strWhere + "and Loan_n like '" & Replace(Me.txtLoan_n.Text, "'", "''") & "%' "
        End If
        If Me.txtPart_n.Text <> "" Then
            strWhere = strWhere + "and Part_n like '" & Replace(Me.txtPart_n.Text, "'", "''") & "%' "
        End If
        If Me.txtItemDesc.Text <> "" Then
            ' Unlike the two number filters, which match only a prefix, the description matches
            ' anywhere in the text.
            strWhere = strWhere + "and T_Warehouse_Loan.ItemDesc like '%" & Replace(Me.txtItemDesc.Text, "'", "''") & "%' "
        End If

        GetSQL = strSQL & strFrom & strWhere
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim strSQL As String


        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If
        ' The order clause relies on the trailing space that every WHERE fragment ends with.
        strSQL = GetSQL() & "order by Loan_n"
        basDataAccess.FillGrid(strSQL, Me.grdListe)

        ' Width 0 hides ID and columns 3 and 4 while keeping them in the grid. This assumes
        ' FillGrid leaves one table style with eleven column styles.
        Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 0
        Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 0
        Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
        Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 150
        Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(8).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(9).Width = 150
        Me.grdListe.TableStyles(0).GridColumnStyles(10).Width = 100

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If Me.grdListe.VisibleRowCount > 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        If Me.grdListe.VisibleRowCount > 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If Me.grdListe.VisibleRowCount > 0 Then
            ' Reselecting the current row on each repaint keeps it highlighted as the whole-row
            ' selection.
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Enter starts the search through the button, so all three boxes share its code.
    ''' </summary>
    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown

        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub txtLoan_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLoan_n.KeyDown

        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub txtItemDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemDesc.KeyDown

        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If

    End Sub
End Class
