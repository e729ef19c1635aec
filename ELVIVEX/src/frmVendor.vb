''' <summary>
''' Edits one vendor record and lists the purchases that reference it. Load fills the two combo
''' boxes and then, for an existing vendor, loads the record's fields and address ID. It then fills
''' the purchase grid and applies user rights. The save button checks the required inputs before
''' SaveData writes the record. intID and intAdreID are the state shared across these steps: Load,
''' the address picker and SaveData all read or set them.
''' </summary>
Public Class frmVendor
    ''' <summary>
    ''' Zero means a new vendor and any other value is the T_Vendor key; Load reads it, so it must
    ''' be set before the form is shown.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Comes from the stored record on load or from the address picker, and is written to Adre_ID
    ''' on save.
    ''' </summary>
    Public intAdreID As Integer

    Public Function SaveData() As Boolean
        Dim strSQL As String

        ' Any nonzero intID is treated as true and takes the update branch, while zero inserts.
        If intID Then
            'Update
            strSQL = "Update T_Vendor set "
            strSQL = strSQL & "Vendor_n=" & TxtToDB(txtVendor_n.Text) & ", "
            strSQL = strSQL & "Adre_ID=" & NumToDB(intAdreID) & ", "
            strSQL = strSQL & "Comment=" & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & "Contact=" & TxtToDB(txtContact.Text) & ", "
            strSQL = strSQL & "Product=" & TxtToDB(txtProduct.Text) & ", "
            strSQL = strSQL & "Discount=" & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & "Wrhs_ID=" & NumToDB(cboWrhs.SelectedValue) & ", "
            strSQL = strSQL & "Tax=" & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & "Customer_n=" & TxtToDB(txtCustomer_n.Text) & ", "
            strSQL = strSQL & "Currency=" & TxtToDB(cboCurrency.Text) & " "
            strSQL = strSQL & "where ID= " & intID

            Return ExecuteSQL(strSQL, 30)
        Else
            'Insert
            strSQL = "insert into T_Vendor ( Vendor_n,Adre_ID,Comment,Contact,Product,Discount,Wrhs_ID,Tax,Customer_n,Currency) values("

            ' Values must follow the column order in the insert list above, with text passed
            ' through TxtToDB and numbers through NumToDB.
            strSQL = strSQL & TxtToDB(txtVendor_n.Text) & ", "
            strSQL = strSQL & NumToDB(intAdreID) & ", "
            strSQL = strSQL & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContact.Text) & ", "
            strSQL = strSQL & TxtToDB(txtProduct.Text) & ", "
            strSQL = strSQL & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & NumToDB(cboWrhs.SelectedValue) & ", "
            strSQL = strSQL & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & TxtToDB(txtCustomer_n.Text) & ", "
            strSQL = strSQL & TxtToDB(cboCurrency.Text) & ") "

            If ExecuteSQL(strSQL, 30) Then
                ' @@IDENTITY gives the key just generated on this connection, and storing it makes
                ' any later SaveData call on this form update the same row instead of inserting
                ' again.
                intID = GetWert("SELECT @@IDENTITY")
                Return True
            Else
                Return False
            End If
        End If


    End Function

    Private Sub frmVendor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        If intID Then
            Dim strSQL As String
            strSQL = "SELECT T_Vendor.*,dbo.GetAdreText(Adre_ID) as Adre "
            strSQL = strSQL & "FROM T_Vendor where T_Vendor.ID = " & intID

            FillForm(strSQL, Me)
            ' The address ID is read separately so that saving without using the address picker
            ' keeps the stored address.
            intAdreID = GetWert("select Adre_ID from T_Vendor where ID = " & intID)
        End If


        FillDet()
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        blnGetRecht("VendorR")
        ' Users without the write right keep read access but cannot save or open a purchase from
        ' the edit button.
        If Not blnGetRecht("VendorRW") Then
            btnSpeichern.Enabled = False
            btnPurchBearbeiten.Enabled = False
        End If
    End Sub

    Sub FillDet()
        Dim strSQL As String

        strSQL = "Select T_Purch.ID,Purch_type as Type,Purch_n,Date_d,Print_Rem,finished "
        strSQL = strSQL & "from T_Purch  "
        ' Newest purchases come first.
        strSQL = strSQL & "where Vend_ID=" & intID & " order by Date_d desc"
        FillGrid(strSQL, grdListe)

        ' Column 0 holds the purchase ID; width 0 hides it, but btnPurchBearbeiten still reads it
        ' from that column.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 150
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
    End Sub
    Sub FillCbos()
        cboCurrency.DataSource = GetDataSetC("SELECT Currency, ExRate FROM T_Currency order by 1 ").Tables(0)
        cboCurrency.DisplayMember = "Currency"
        ' The currency code itself is the value, matching SaveData, which stores cboCurrency.Text.
        cboCurrency.ValueMember = "Currency"
        cboCurrency.ColumnWidthCol.Add(0, 40)
        cboCurrency.ColumnWidthCol.Add(1, 80)

        cboWrhs.DataSource = GetDataSet("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWrhs.DisplayMember = ("Warehouse")
        cboWrhs.ValueMember = ("ID")
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Reselects the current row on each repaint so it stays highlighted, and the guard skips
        ' this when no rows are visible.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' Checks run in order, and the first empty or missing field shows its message and stops
        ' the save.
        If txtVendor_n.Text = "" Then
            MsgBox("Please insert Vendor_n")
            Exit Sub
        End If
        If intAdreID < 1 Then
            MsgBox("Please insert Standort")
            Exit Sub
        End If

        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If
        If txtTax.Text = "" Then
            MsgBox("Please insert Tax")
            Exit Sub

        End If
        If cboWrhs.SelectedValue <= 0 Then
            MsgBox("Please insert default Warehouse")
            Exit Sub
        End If

        If SaveData() = False Then
            Exit Sub
        End If
    End Sub

    Private Sub btnStandort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStandort.Click
        Dim DlgKunde As New frmEmailSuchen
        If DlgKunde.ShowDialog() = DialogResult.OK Then
            ' Column 0 of the dialog's selected row is taken as the address ID, and the readable
            ' address text is then fetched for display.
            intAdreID = DlgKunde.grdKunde.Item(DlgKunde.grdKunde.CurrentRowIndex, 0)
            txtAdre.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intAdreID)
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is released here.
        DlgKunde.Dispose()
    End Sub

    Private Sub btnPurchBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchBearbeiten.Click
        Dim frmBearb As New frmPurchase

        ' CurrentRowIndex is -1 when the grid has no current row, which beeps instead of opening a
        ' purchase.
        If grdListe.CurrentRowIndex >= 0 Then
            frmBearb.MdiParent = Me.MdiParent
            frmBearb.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmBearb.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' A double-click goes through the button's click handler, so both open a purchase in the
        ' same way.
        btnPurchBearbeiten.PerformClick()
    End Sub
End Class
