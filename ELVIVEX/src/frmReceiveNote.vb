' Edits and prints one goods-receipt record from T_Rec, which is identified by intID, plus a
' read-only grid of its detail lines. On load, the currency list and the stored header fields are
' filled first, and the record's Type then picks which detail table the grid shows. The print
' button writes the header back with SaveData before it builds a master/detail report, so the
' printout reflects the edits; a failed save or a zero intID prints nothing. blnStart is False
' during load so that currency changes made while filling the form do not overwrite the stored
' exchange rate.
Option Strict Off
Option Explicit On
Imports combit.ListLabel11
Public Class frmReceiveNote
    Public intID As Integer
    Public strType As String
    Dim blnStart As Boolean

    ''' <summary>
    ''' The CancelEventArgs is passed along so the date check can keep focus in the field when the
    ''' input is rejected.
    ''' </summary>
    Private Sub txtRec_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRec_d.Validating
        basGlobaleFunktionen.blnDate(Me.txtRec_d, e)
    End Sub


    Function SaveData() As Boolean
        Dim strSQL As String
        ' For an Integer, Nothing compares as 0, so this only updates an existing record; with
        ' intID = 0 the function returns its default False.
        If intID <> Nothing Then
            strSQL = "Update T_Rec set "
            strSQL = strSQL & "Rec_n=" & basGlobaleFunktionen.NumToDB(txtRec_n.Text) & ", "
            strSQL = strSQL & "Purch_n=" & basGlobaleFunktionen.TxtToDB(txtPurch_n.Text) & ", "
            strSQL = strSQL & "Purch_type=" & basGlobaleFunktionen.TxtToDB(txtPurch_type.Text) & ", "
            strSQL = strSQL & "Invoice_n=" & basGlobaleFunktionen.TxtToDB(txtInvoice_n.Text) & ", "
            strSQL = strSQL & "Rec_d=" & basGlobaleFunktionen.TxtToDB(txtRec_d.Text) & ", "
            strSQL = strSQL & "Currency=" & basGlobaleFunktionen.TxtToDB(cboCurrency.Text) & ", "
            strSQL = strSQL & "ExRate=" & basGlobaleFunktionen.NumToDB(txtExRate.Text) & ", "
            strSQL = strSQL & "Rec_Rem=" & basGlobaleFunktionen.TxtToDB(txtRec_Rem.Text) & ", "
            strSQL = strSQL & "Contact=" & basGlobaleFunktionen.TxtToDB(txtContact.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            ' The result of ExecuteSQL becomes the return value, and btnRecNote_Click relies on it
            ' to decide whether to print.
            SaveData = basDataAccess.ExecuteSQL(strSQL, 30)
        End If
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmReceive_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        FillCbos()
        ' When intID is 0, no record is loaded and strType keeps whatever the caller set before
        ' showing the form.
        If intID <> Nothing Then

            strSQL = "SELECT T_Rec.*"
            strSQL = strSQL & "FROM T_Rec where T_Rec.ID = " & intID
            basDataAccess.FillForm(strSQL, Me)
            ' Type is read from the database and replaces any value the caller preset, so it
            ' drives both the grid layout and the report choice.
            strType = basDataAccess.GetWert("SELECT T_Rec.Type FROM T_Rec where T_Rec.ID = " & intID)
        End If
        ' "XL" and "Rep" share the same detail table and grid, while any other value leaves the
        ' grid unfilled.
        Select Case strType
            Case "Part"
                FillDet()
            Case "XL"
                FillXLDet()
            Case "Rep"
                FillXLDet()
        End Select
        ' The flag is set only after the combo is bound and the fields are filled, so
        ' cboCurrency_SelectedIndexChanged ignores those changes.
        blnStart = True
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        Dim blnRW As Boolean
        blnRW = basDataAccess.blnGetRecht("ReceiveR")
        blnRW = basDataAccess.blnGetRecht("ReceiveRW")
        ' The outcome of the ReceiveRW lookup alone decides whether the print button stays usable.
        If blnRW = False Then
            btnRecNote.Enabled = False
        End If
    End Sub


    Sub FillCbos()
        Dim strSQL As String
        strSQL = "SELECT Currency, ExRate FROM T_Currency order by 1 "
        ' The column order matters: cboCurrency_SelectedIndexChanged reads the exchange rate from
        ' the second column of the selected row.
        cboCurrency.DataSource = basDataAccess.GetDataSetC(strSQL).Tables(0)
        cboCurrency.DisplayMember = "Currency"
        cboCurrency.ValueMember = "Currency"
        cboCurrency.ColumnWidthCol.Add(0, 40)
        cboCurrency.ColumnWidthCol.Add(1, 80)
    End Sub
    Sub FillDet()
        Dim strSQL As String
        strSQL = "Select T_Rec_Det.ID,T_Rec_Det.Part_n,[Qty],Cost,Warehouse,Bin,Rec_Rem "
        strSQL = strSQL & "from T_Rec_Det  "
        strSQL = strSQL & "where Rec_ID=" & intID & " order by Part_n"
        basDataAccess.FillGrid(strSQL, grdListe)
        ' A width of 0 hides the ID column while keeping it in the grid; only the first five
        ' columns get explicit widths.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 50

    End Sub
    Sub FillXLDet()
        Dim strSQL As String
        strSQL = "Select T_Rec_Det_XLRep.ID,Loan_n,Part_n,[ItemDesc],SN,Bin,Machine_n,Ref_n,OEM_Ref_n,Rec_Rem "
        strSQL = strSQL & "from T_Rec_Det_XLRep "
        strSQL = strSQL & "where Rec_ID=" & intID & " order by Loan_n"
        basDataAccess.FillGrid(strSQL, grdListe)
        ' Here too the ID column is hidden; the columns from SN onward keep their default widths.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100


    End Sub
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        'Beim Paint- Ereignis wird die sichtbare Rowanzahl des Grids ermittelt und als Selektionsbereich für das Grid verwendet
        'Dadurch können beim Scrollen z.B. mit den Pfeiltasten Zeilen übersprungen werden
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub
    Private Sub btnRecNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecNote.Click
        Dim strHSQL, strSQL As String
        ' Saving first means the report reads the edited header; when SaveData returns False, for
        ' example with intID = 0, no report is built.
        If SaveData() = False Then Exit Sub
        Select Case strType
            Case "Part"

                strHSQL = "Select * FROM T_Rec where T_Rec.ID = " & intID
                strSQL = "Select T_Rec_Det.*,T_Rec.Currency,(T_Rec_Det.Rec_Rem) as COMMENT,T_Purch_Det.Pos,T_Purch_Det.ItemDesc,(T_Purch_Det.Qty) as PURCHQTY,(T_Purch_Det.Qty_Rec_Tot) as PURCHQTYRECTOT,ROUND(T_Rec_Det.Cost,2) as RPRICE,T_Purch_Det.Order_type,T_Purch_Det.Order_n FROM T_Rec_Det INNER JOIN T_Rec on (T_Rec.ID =T_Rec_Det.Rec_ID) LEFT JOIN T_Purch_Det on (T_Purch_Det.ID = T_Rec_Det.Purch_Det_ID) where T_Rec_Det.Rec_ID = " & intID
                ' The header query is the master and the detail query is linked to it by matching
                ' T_Rec.ID to Rec_ID, so the report gets one receipt with its lines.
                basDataAccess.llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strHSQL, strSQL, "ID", "Rec_ID"), "Master")
                ' Each receipt type has its own layout file in the application folder, and Design
                ' opens that same file.
                basDataAccess.llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ReciveParts.lst"

                basDataAccess.llaReport.AutoShowSelectFile = False
                basDataAccess.llaReport.AutoShowPrintOptions = False
                basDataAccess.llaReport.ConvertCRLF = True
                ' The master row is supplied as fields, and the detail rows fill the report's
                ' table.
                basDataAccess.llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
                basDataAccess.llaReport.AutoDestination = LlPrintMode.Preview
                Try
                    ' Holding Ctrl while clicking opens the layout designer instead of the print
                    ' preview.
                    If Control.ModifierKeys = Keys.Control Then
                        basDataAccess.llaReport.Design()
                    Else
                        basDataAccess.llaReport.Print()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Case "XL"

                strHSQL = "Select * FROM T_Rec where T_Rec.ID = " & intID
                ' This differs from the "Rep" case only in the layout file, because both read
                ' T_Rec_Det_XLRep.
                strSQL = "Select *,(T_Rec_Det_XLRep.Rec_Rem) as COMMENT FROM T_Rec_Det_XLRep where T_Rec_Det_XLRep.Rec_ID = " & intID
                basDataAccess.llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strHSQL, strSQL, "ID", "Rec_ID"), "Master")
                basDataAccess.llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ReciveXL.lst"
                basDataAccess.llaReport.AutoShowSelectFile = False
                basDataAccess.llaReport.AutoShowPrintOptions = False
                basDataAccess.llaReport.ConvertCRLF = True
                basDataAccess.llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
                basDataAccess.llaReport.AutoDestination = LlPrintMode.Preview
                Try
                    If Control.ModifierKeys = Keys.Control Then
                        basDataAccess.llaReport.Design()
                    Else
                        basDataAccess.llaReport.Print()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try


            Case "Rep"
                strHSQL = "Select * FROM T_Rec where T_Rec.ID = " & intID
                strSQL = "Select *,(T_Rec_Det_XLRep.Rec_Rem) as COMMENT FROM T_Rec_Det_XLRep where T_Rec_Det_XLRep.Rec_ID =" & intID
                basDataAccess.llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strHSQL, strSQL, "ID", "Rec_ID"), "Master")
                ' The "Rep" case has its own layout but the same detail query as "XL".
                basDataAccess.llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ReciveRepair.lst"
                basDataAccess.llaReport.AutoShowSelectFile = False
                basDataAccess.llaReport.AutoShowPrintOptions = False
                basDataAccess.llaReport.ConvertCRLF = True
                basDataAccess.llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
                basDataAccess.llaReport.AutoDestination = LlPrintMode.Preview
                Try
                    If Control.ModifierKeys = Keys.Control Then
                        basDataAccess.llaReport.Design()
                    Else
                        basDataAccess.llaReport.Print()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

        End Select
    End Sub

    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        ' Once loading is finished, choosing a currency copies that currency's stored rate into
        ' txtExRate; SaveData then saves this value as ExRate.
        If blnStart = True Then
            txtExRate.Text = cboCurrency.SelectedItem(1)
        End If
    End Sub

End Class
