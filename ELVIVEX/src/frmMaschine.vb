' Edits one T_Machine row and shows the records linked to it, with intID as the key: 0 means a
' machine not yet saved. Load binds the combo lists, fills the form and the three address IDs from
' the row, then refills every grid with queries filtered by intID, and applies user rights last.
' The site, delivery and invoice address IDs come either from that load or from the frmEmailSuchen
' pick dialogs, and SaveData writes them back with the form fields in one UPDATE or INSERT. After
' an insert SaveData stores the new identity in intID, which the buttons that add child rows
' (system config, contract config, contacts) need before they will open. Child editors open as MDI
' children or dialogs, and the grid they affect is reloaded only where the handler calls its Fill
' method again.
Imports ELVIVEX.basGlobaleFunktionen
Imports ELVIVEX.basDataAccess
Public Class frmMaschine
    ''' <summary>
    ''' Key of the T_Machine row. The caller sets it before the form loads, and Load reads it. A
    ''' value of 0 makes Load skip reading the row and makes SaveData insert. Every grid query and
    ''' child-row insert uses it as the machine ID.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Site address ID. SaveData refuses to save while it is below 1. Load also uses it to decide
    ''' whether btnVertrieb is shown.
    ''' </summary>
    Public intAdreID As Integer
    ''' <summary>
    ''' Delivery and invoice address IDs stay 0 until a pick dialog or Load sets them. btnSite_Click
    ''' copies the site into any that are still 0.
    ''' </summary>
    Public intDeliID As Integer
    Public intInvoID As Integer
    ''' <summary>
    ''' Set only by btnSite_Click and btnCoIn_Click, and handed to frmKunde when txtCoIn is
    ''' double-clicked.
    ''' </summary>
    Public intCoInID As Integer

    ''' <summary>
    ''' The three date boxes each pass their own CancelEventArgs to blnDate, so whether focus can
    ''' leave the box is decided there. The text is later written as text by TxtToDB, so the format
    ''' blnDate accepts is what reaches the database.
    ''' </summary>
    Private Sub txtWARR_END_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWARR_END_d.Validating
        blnDate(txtWARR_END_d, e)
    End Sub

    Private Sub txtContractStart_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtContractStart_d.Validating
        blnDate(txtContractStart_d, e)
    End Sub

    Private Sub txtContractEnd_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtContractEnd_d.Validating
        blnDate(txtContractEnd_d, e)
    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure with a message and False:
    ''' machine number, duplicate number, country, site, tax. Otherwise it returns what ExecuteSQL
    ''' reports. The form does not reload after a save.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim MachID As String
        ' Only an exactly empty box is refused. A number made of blanks passes this check.
        If txtMachine_n.Text = "" Then
            MsgBox("Please insert DMSKDNR")
            Return False
        Else
            ' Only a returned value equal to the typed text counts as a duplicate below. The
            ' query compares the number exactly.
            MachID = GetWert("SELECT Machine_n FROM T_Machine where Machine_n = '" & Replace(txtMachine_n.Text, "'", "''") & "'")
            ' The duplicate check runs only for unsaved machines (intID below 1). An edited record
            ' keeps its own number without clashing with itself. Example: a new machine typed as
            ' "A1" while T_Machine already holds "A1" is refused, but record 7 saved with its
            ' stored "A1" skips the check.
            If txtMachine_n.Text = MachID And intID < 1 Then
                MsgBox("DMSKDNR existiert bereits")
                Return False
            End If
        End If
        If cboLand.Text = "" Then
            MsgBox("Please insert Country")
            Return False
        End If
        ' intAdreID is filled only by Load or by btnSite_Click. Typing into txtAdre does not set
        ' it.
        If intAdreID < 1 Then
            MsgBox("Please select Site")
            Return False
        End If
        ' Only emptiness is checked. The text then goes through NumToDB, so its conversion decides
        ' how a value like "0,19" is stored.
        If txtTax.Text = "" Then
            MsgBox("Please insert Tax-value: Germany=0,19 other countries 0")
            Return False
        End If
        Dim blnAus As Boolean
        Dim strSQL As String

        ' A non-zero intID selects UPDATE and zero selects INSERT. After a successful insert intID
        ' is set, so the next save of the same form updates that row.
        If intID <> 0 Then
            strSQL = "Update T_Machine set "
            ' Each value goes through the converter that matches its column: NumToDB for numbers
            ' and IDs, TxtToDB for text and dates, ChkToDB for check boxes. A new column must be
            ' added here and to the INSERT column list and value list below, in matching
            ' positions.
            strSQL = strSQL & "Adre_ID=" & NumToDB(intAdreID) & ", "
            strSQL = strSQL & "Deli_ID=" & NumToDB(intDeliID) & ", "
            strSQL = strSQL & "Invo_ID=" & NumToDB(intInvoID) & ", "
            ' cboLand.SelectedValue is the country ID, because FillCbos sets ValueMember to ID.
            ' cboSystem.SelectedValue is the System text itself.
            strSQL = strSQL & "Land_ID=" & NumToDB(cboLand.SelectedValue) & ", "
            strSQL = strSQL & "Machine_n=" & TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & "SYSTEM=" & TxtToDB(cboSystem.SelectedValue) & ", "
            strSQL = strSQL & "Contract=" & ChkToDB(chkContract.Checked) & ", "
            strSQL = strSQL & "Inaktiv=" & ChkToDB(chkInaktiv.Checked) & ", "
            ' The staff and product line combos are saved from .Text, not SelectedValue. A typed
            ' name that is not in the list is stored as typed.
            strSQL = strSQL & "Respeng=" & TxtToDB(cboRespeng.Text) & ", "
            strSQL = strSQL & "Backupeng=" & TxtToDB(cboBackupeng.Text) & ", "
            strSQL = strSQL & "RESPSALE=" & TxtToDB(cboRespsale.Text) & ", "
            strSQL = strSQL & "JOBNR=" & TxtToDB(txtJOBNR.Text) & ", "
            strSQL = strSQL & "Comment=" & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & "OpenIssue=" & TxtToDB(txtOpenIssue.Text) & ", "
            ' The four dates are sent as quoted text straight from the boxes, so the database
            ' converts the string the user typed.
            strSQL = strSQL & "INST_d=" & TxtToDB(txtInst_d.Text) & ", "
            strSQL = strSQL & "WARR_END_d=" & TxtToDB(txtWARR_END_d.Text) & ", "
            strSQL = strSQL & "ContractStart_d=" & TxtToDB(txtContractStart_d.Text) & ", "
            strSQL = strSQL & "ContractEnd_d=" & TxtToDB(txtContractEnd_d.Text) & ", "
            strSQL = strSQL & "ContractDet=" & TxtToDB(txtContractDet.Text) & ", "
            strSQL = strSQL & "AnnualPO=" & TxtToDB(txtAnnualPO.Text) & ", "
            strSQL = strSQL & "Tax=" & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & "VAT_Num=" & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & "Site_info=" & TxtToDB(txtSite_info.Text) & ", "
            strSQL = strSQL & "Discount=" & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & "ProdLine=" & TxtToDB(cboProdLine.Text) & ", "
            strSQL = strSQL & "BE_ID=" & NumToDB(txtBE_ID.Text) & ", "
            strSQL = strSQL & "SystemID=" & NumToDB(txtSystemID.Text) & ", "
            strSQL = strSQL & "AnnualSCFee=" & NumToDB(txtAnnualSCFee.Text) & ", "
            strSQL = strSQL & "Zahlungsvermerk=" & TxtToDB(txtZahlungsvermerk.Text) & ", "
            ' Last column of the SET list: it has no trailing comma, and the space keeps it apart
            ' from the WHERE that follows.
            strSQL = strSQL & "MarktSegment=" & TxtToDB(txtMarktSegment.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            blnAus = ExecuteSQL(strSQL, 30)
        Else
            ' The column order here must match the value order appended below, one converter call
            ' per column. SysStatus and Status_d come last and get fixed values on insert only;
            ' the UPDATE branch never touches them.
            strSQL = "insert into T_Machine ( Adre_ID,Deli_ID,Invo_ID,Land_ID,Machine_n,SYSTEM,Contract,Inaktiv,Respeng,Backupeng,RESPSALE,JOBNR,Comment,OpenIssue,INST_d,WARR_END_d,ContractStart_d,ContractEnd_d,ContractDet,AnnualPO,Tax,VAT_Num,Site_info,Discount,ProdLine,BE_ID,SystemID,AnnualSCFee,Zahlungsvermerk,MarktSegment,SysStatus,Status_d) values("
            strSQL = strSQL & NumToDB(intAdreID) & ", "
            strSQL = strSQL & NumToDB(intDeliID) & ", "
            strSQL = strSQL & NumToDB(intInvoID) & ", "
            strSQL = strSQL & NumToDB(cboLand.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & TxtToDB(cboSystem.SelectedValue) & ", "
            strSQL = strSQL & ChkToDB(chkContract.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkInaktiv.Checked) & ", "
            strSQL = strSQL & TxtToDB(cboRespeng.Text) & ", "
            strSQL = strSQL & TxtToDB(cboBackupeng.Text) & ", "
            strSQL = strSQL & TxtToDB(cboRespsale.Text) & ", "
            strSQL = strSQL & TxtToDB(txtJOBNR.Text) & ", "
            strSQL = strSQL & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & TxtToDB(txtOpenIssue.Text) & ", "
            strSQL = strSQL & TxtToDB(txtInst_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtWARR_END_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContractStart_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContractEnd_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContractDet.Text) & ", "
            strSQL = strSQL & TxtToDB(txtAnnualPO.Text) & ", "
            strSQL = strSQL & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSite_info.Text) & ", "
            strSQL = strSQL & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & TxtToDB(cboProdLine.Text) & ", "
            strSQL = strSQL & NumToDB(txtBE_ID.Text) & ", "
            strSQL = strSQL & NumToDB(txtSystemID.Text) & ", "
            strSQL = strSQL & NumToDB(txtAnnualSCFee.Text) & ", "
            strSQL = strSQL & TxtToDB(txtZahlungsvermerk.Text) & ", "
            ' New machines start with SysStatus 'UP', stamped with the server time from GetDate().
            strSQL = strSQL & TxtToDB(txtMarktSegment.Text) & ",'UP',GetDate() ) "
            blnAus = ExecuteSQL(strSQL, 30)
            ' The new key is read back only when the insert reported success. A failed insert
            ' leaves intID at 0, so a second click tries the insert again.
            If blnAus = True Then
                ' @@IDENTITY gives the last identity value created on the connection. That value
                ' becomes this form's intID, so the "Save first" buttons accept it.
                intID = GetWert("SELECT @@IDENTITY")
            End If

        End If

        Return blnAus
    End Function

    ''' <summary>
    ''' FillCbos runs first so the combo lists exist before FillForm puts the row's values into the
    ''' form's controls.
    ''' </summary>
    Private Sub frmMaschine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()

        If intID <> 0 Then
            Dim strSQL As String
            ' Besides all T_Machine columns, the query adds the readable text of the three
            ' addresses under the aliases Adre, Deli and Invo.
            strSQL = "SELECT T_Machine.*,dbo.GetAdreText(Adre_ID) as Adre,dbo.GetAdreText(Deli_ID) as Deli,dbo.GetAdreText(Invo_ID) as Invo "
            strSQL = strSQL & "FROM T_Machine where T_Machine.ID = " & intID
            FillForm(strSQL, Me)

            ' FillForm fills controls, not these fields, so the three address IDs are read again
            ' one query at a time.
            intAdreID = GetWert("SELECT T_Machine.Adre_ID FROM T_Machine where T_Machine.ID = " & intID)
            intDeliID = GetWert("SELECT T_Machine.Deli_ID FROM T_Machine where T_Machine.ID = " & intID)
            intInvoID = GetWert("SELECT T_Machine.Invo_ID FROM T_Machine where T_Machine.ID = " & intID)
            ' The button appears only when some budget-relevant project belongs to the same top
            ' company (as dbo.GetTopFirma reports) as this machine's site. Otherwise it keeps its
            ' designer setting.
            If GetWert("Select count(*) from T_Projekt where BudgetRelevant=1 and dbo.GetTopFirma(Adre_ID)=dbo.GetTopFirma(" & intAdreID & ")") > 0 Then
                btnVertrieb.Visible = True
            End If
        Else
            ' A new machine starts with a Discount of 1. The integer is turned into the text "1".
            txtDiscount.Text = 1
        End If

        ' The grids are filled for new machines too. They then query with intID 0.
        FillContactPerson()
        FillOpenOrder()
        FillTime()
        FillPart()
        FillXL()
        FillSystemConfig()
        FillContractConfig()

        FillUpDown()
        ' Rights are applied after everything is loaded, and they only ever disable buttons.
        SetBenutzerrechte()

    End Sub

    ''' <summary>
    ''' Lacking MachineRW turns off all editing buttons. The system config buttons stay on only if
    ''' ISysCRW is held, while copying system config to the contract list is turned off regardless.
    ''' The order, quote and part buttons each depend on their own read right, whatever MachineRW
    ''' is.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        blnGetRecht("MachineR")

        If blnGetRecht("MachineRW") = False Then
            btnSpeichern.Enabled = False
            btnContactEdit.Enabled = False
            btnContactDel.Enabled = False
            btnContactNew.Enabled = False
            btnTimeBearbeiten.Enabled = False

            ' ISysCRW is checked only inside the missing-MachineRW branch. Users with MachineRW
            ' keep these buttons either way.
            If blnGetRecht("ISysCRW") = False Then
                btnSysNew.Enabled = False
                btnSysEdit.Enabled = False
                btnSysDel.Enabled = False
            End If
            btnCopySystemConf.Enabled = False

            btnConNew.Enabled = False
            btnConEdit.Enabled = False
            btnConDel.Enabled = False

            btnChangeStatus.Enabled = False
            btnEditStatus.Enabled = False
            btnCopyContractDetails.Enabled = False


        End If
        If blnGetRecht("OrderR") = False Then
            btnOrderHistory.Enabled = False
        End If
        If blnGetRecht("QuoteR") = False Then
            btnQuoteHistory.Enabled = False
        End If
        If blnGetRecht("TPartR") = False Then
            btnPart.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Binds the six combos. Four of them list active master data of one PrgType each, with GLong
    ''' as both text and value, so the saved value is the displayed text.
    ''' </summary>
    Sub FillCbos()
        cboProdLine.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Ken5' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboProdLine.DisplayMember = "GLong"
        cboProdLine.ValueMember = "GLong"

        ' Responsible and backup engineer use the same query, but each combo gets its own call and
        ' table. This way choosing in one does not move the other, which is what a shared data
        ' source would do.
        cboRespeng.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboRespeng.DisplayMember = "GLong"
        cboRespeng.ValueMember = "GLong"

        cboBackupeng.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboBackupeng.DisplayMember = "GLong"
        cboBackupeng.ValueMember = "GLong"

        cboRespsale.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='USal' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboRespsale.DisplayMember = "GLong"
        cboRespsale.ValueMember = "GLong"

        ' Country is shown by name, but SelectedValue is the ID that SaveData stores in Land_ID.
        cboLand.DataSource = GetDataSetC("Select ID,Country from T_Intrastat_Land order by 2").Tables(0)
        cboLand.DisplayMember = "Country"
        cboLand.ValueMember = "ID"

        cboSystem.DataSource = GetDataSetC("Select System from T_System order by 1").Tables(0)
        cboSystem.DisplayMember = "System"
        cboSystem.ValueMember = "System"
    End Sub

    ''' <summary>
    ''' Lists the active contacts linked to this machine. Column 0 is the link row ID, used by edit
    ''' and delete. Column 1 is the address ID, used by btnShowCust and the double-click. Both are
    ''' hidden by width 0 but stay readable.
    ''' </summary>
    Private Sub FillContactPerson()
        Dim strSQL As String
        strSQL = "SELECT T_Machine_Contact.ID,T_Machine_Contact.Adre_ID,T_Adresse.Name,T_Adresse.Vorname,T_Adresse.Telefon,T_Machine_Contact.Funktion "
        strSQL = strSQL & "FROM T_Machine_Contact inner join T_Adresse on T_Machine_Contact.Adre_ID=T_Adresse.ID where Inaktiv=0 and T_Machine_Contact.Mach_ID = " & intID & " order by T_Adresse.Name"

        FillGrid(strSQL, grdPerson)
        ' Widths are set by column position in the SELECT. Reordering the SELECT would unhide or
        ' resize the wrong columns and change which ID the buttons read.
        grdPerson.TableStyles(0).GridColumnStyles(0).Width = 0
        grdPerson.TableStyles(0).GridColumnStyles(1).Width = 0
        grdPerson.TableStyles(0).GridColumnStyles(2).Width = 100
        grdPerson.TableStyles(0).GridColumnStyles(3).Width = 70
        grdPerson.TableStyles(0).GridColumnStyles(4).Width = 100
    End Sub

    ''' <summary>
    ''' Shows every order of this machine whose status is not CLOSED. Hidden column 0 is the order
    ''' ID opened on double-click.
    ''' </summary>
    Private Sub FillOpenOrder()
        Dim strSQL As String
        strSQL = "SELECT T_Order.ID, Order_type as OT,Order_n,Activity as A,Problem,PO "
        strSQL = strSQL & "FROM T_Order where Status <> 'CLOSED' and T_Order.Mach_ID = " & intID & " order by Order_n"

        FillGrid(strSQL, grdOrder)
        grdOrder.TableStyles(0).GridColumnStyles(0).Width = 0
        grdOrder.TableStyles(0).GridColumnStyles(1).Width = 30
        grdOrder.TableStyles(0).GridColumnStyles(2).Width = 100
        grdOrder.TableStyles(0).GridColumnStyles(3).Width = 20
        grdOrder.TableStyles(0).GridColumnStyles(4).Width = 200
    End Sub

    ''' <summary>
    ''' Time entries are picked by Proj_ID equal to this machine's intID. The inner join to T_User
    ''' leaves out entries without a matching user. Newest day comes first.
    ''' </summary>
    Private Sub FillTime()
        Dim strSQL As String
        strSQL = "Select T_ProjektStunden.ID,Tag as Date,Beschreibung as Description,Stunden as Time,UserLong as FSE "
        strSQL = strSQL & "FROM T_ProjektStunden inner join T_User on T_ProjektStunden.user_ID= T_User.ID "
        strSQL = strSQL & "WHERE T_ProjektStunden.Proj_ID = " & intID & "  order by Tag desc "

        FillGrid(strSQL, grdTelTime)
        grdTelTime.TableStyles(0).GridColumnStyles(0).Width = 0
        grdTelTime.TableStyles(0).GridColumnStyles(1).Width = 100
        grdTelTime.TableStyles(0).GridColumnStyles(2).Width = 200
        grdTelTime.TableStyles(0).GridColumnStyles(3).Width = 80
        grdTelTime.TableStyles(0).GridColumnStyles(4).Width = 200
    End Sub

    ''' <summary>
    ''' One row per order line with a part. Column 0 is the order ID, not the line ID, so several
    ''' rows can open the same order. Lines whose part has no T_Part row drop out through the inner
    ''' join.
    ''' </summary>
    Private Sub FillPart()
        Dim strSQL As String
        strSQL = "SELECT T_Order.ID,T_Part.Part_n,T_Order.Order_Type,T_Order.Order_n,T_Order_Det.ItemDesc,T_Order_Det.Price_Type,T_Order_Det.Price,T_Order_Det.Activity,T_Order_Det.QtyOrder,T_Order_Det.Order_d "
        strSQL = strSQL & "FROM T_Order_Det INNER JOIN T_Order ON " & _
         " (T_Order_Det.Orde_ID = T_Order.ID) " & _
         "INNER JOIN T_Part ON (T_Order_Det.Part_ID = T_Part.ID) " & _
         "WHERE Mach_Id = " & intID & _
        " order by T_Order_Det.Order_d desc"
        FillGrid(strSQL, grdPart)
        grdPart.TableStyles(0).GridColumnStyles(0).Width = 0
        grdPart.TableStyles(0).GridColumnStyles(1).Width = 100
        grdPart.TableStyles(0).GridColumnStyles(2).Width = 30
        grdPart.TableStyles(0).GridColumnStyles(3).Width = 100
        grdPart.TableStyles(0).GridColumnStyles(4).Width = 200
        grdPart.TableStyles(0).GridColumnStyles(5).Width = 30
        grdPart.TableStyles(0).GridColumnStyles(6).Width = 100
        grdPart.TableStyles(0).GridColumnStyles(7).Width = 30
        grdPart.TableStyles(0).GridColumnStyles(8).Width = 50
        grdPart.TableStyles(0).GridColumnStyles(9).Width = 70
    End Sub

    ''' <summary>
    ''' Lists loan lines of this machine's orders, newest order first. The left join keeps lines
    ''' without a matching T_Warehouse_Loan entry, whose "act SN" is then empty. "old SN" is the
    ''' serial stored on the order line.
    ''' </summary>
    Private Sub FillXL()
        Dim strSQL As String
        strSQL = "SELECT T_Order.ID,T_Order_Det_XL.Part_n,T_Order_Det_XL.Loan_n,T_Order.Order_Type OT,T_Order.Order_n,T_Order.DateIn_d,T_Order_Det_XL.ItemDesc,T_Order_Det_XL.SN as [old SN],T_Warehouse_Loan.SN as [act SN],(T_Order_Det_XL.Delivery_d) as ShipDate,(T_Order_Det_XL.Return_d) as ReturnDate  "
        strSQL = strSQL & "FROM T_Order_Det_XL INNER JOIN T_Order ON " & _
         " (T_Order_Det_XL.Orde_ID = T_Order.ID) " & _
         "left JOIN T_Warehouse_Loan ON (T_Order_Det_XL.Loan_n = T_Warehouse_Loan.Loan_n) " & _
        "WHERE Mach_Id = " & intID & _
        " order by T_Order.DateIn_d desc"
        FillGrid(strSQL, grdXL)
        grdXL.TableStyles(0).GridColumnStyles(0).Width = 0
        grdXL.TableStyles(0).GridColumnStyles(1).Width = 80
        grdXL.TableStyles(0).GridColumnStyles(2).Width = 80
        grdXL.TableStyles(0).GridColumnStyles(3).Width = 30
        grdXL.TableStyles(0).GridColumnStyles(4).Width = 100
        grdXL.TableStyles(0).GridColumnStyles(5).Width = 65
        grdXL.TableStyles(0).GridColumnStyles(6).Width = 200
        grdXL.TableStyles(0).GridColumnStyles(7).Width = 70
        grdXL.TableStyles(0).GridColumnStyles(8).Width = 70
        grdXL.TableStyles(0).GridColumnStyles(9).Width = 70
        grdXL.TableStyles(0).GridColumnStyles(10).Width = 70
    End Sub

    ''' <summary>
    ''' Column 1 (Part_n) is what btnPart_Click uses to find the part. Comment and Level keep their
    ''' default widths.
    ''' </summary>
    Sub FillSystemConfig()
        Dim strSQL As String
        strSQL = "SELECT T_Machine_SystemConf.ID, Part_n,ItemDesc,SN,Comment,Level "
        strSQL = strSQL & "FROM T_Machine_SystemConf inner join T_Part on T_Machine_SystemConf.Part_ID = T_Part.ID where T_Machine_SystemConf.Mach_ID = " & intID & " order by Part_n"

        FillGrid(strSQL, grdSysConf)
        grdSysConf.TableStyles(0).GridColumnStyles(0).Width = 0
        grdSysConf.TableStyles(0).GridColumnStyles(1).Width = 100
        grdSysConf.TableStyles(0).GridColumnStyles(2).Width = 200
    End Sub

    ''' <summary>
    ''' Rows are sorted by Level, although Level is not among the shown columns.
    ''' </summary>
    Sub FillContractConfig()
        Dim strSQL As String
        strSQL = "SELECT T_Machine_ContractConf.ID, Part_n,ItemDesc,SN "
        strSQL = strSQL & "FROM T_Machine_ContractConf inner join T_Part on T_Machine_ContractConf.Part_ID = T_Part.ID where T_Machine_ContractConf.Mach_ID = " & intID & " order by Level"

        FillGrid(strSQL, grdConConf)
        grdConConf.TableStyles(0).GridColumnStyles(0).Width = 0
        grdConConf.TableStyles(0).GridColumnStyles(1).Width = 150
        grdConConf.TableStyles(0).GridColumnStyles(2).Width = 200
        grdConConf.TableStyles(0).GridColumnStyles(3).Width = 150
    End Sub
    ''' <summary>
    ''' On each repaint the current row is selected again, so it stays highlighted as a whole row.
    ''' The same pattern repeats for each grid below, and an empty grid is skipped.
    ''' </summary>
    Private Sub grdOrder_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdOrder.Paint
        If grdOrder.VisibleRowCount > 0 Then
            grdOrder.Select(grdOrder.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdOrder_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdOrder.DoubleClick
        Dim frmBestellung As New frmOrder
        If grdOrder.CurrentRowIndex >= 0 Then
            frmBestellung.MdiParent = Me.MdiParent
            ' Column 0 holds the hidden order ID. The order form opens without a dialog, and this
            ' grid is not reloaded afterwards.
            frmBestellung.intID = grdOrder.Item(grdOrder.CurrentRowIndex, 0)
            frmBestellung.Show()
        Else : Beep()
        End If
    End Sub

    Private Sub grdPerson_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdPerson.Paint
        If grdPerson.VisibleRowCount > 0 Then
            grdPerson.Select(grdPerson.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdTelTime_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdTelTime.Paint
        If grdTelTime.VisibleRowCount > 0 Then
            grdTelTime.Select(grdTelTime.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdPart_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdPart.Paint
        If grdPart.VisibleRowCount > 0 Then
            grdPart.Select(grdPart.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdXL_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdXL.Paint
        If grdXL.VisibleRowCount > 0 Then
            grdXL.Select(grdXL.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdSysConf_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdSysConf.Paint
        If grdSysConf.VisibleRowCount > 0 Then
            grdSysConf.Select(grdSysConf.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdSysConf_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSysConf.DoubleClick
        ' Routing through the button means the rights from SetBenutzerrechte apply here too,
        ' because PerformClick raises no Click on a disabled button.
        btnSysEdit.PerformClick()
    End Sub
    ''' <summary>
    ''' The contact editor is modal, and the list is reloaded when it closes, whatever result it
    ''' returns.
    ''' </summary>
    Private Sub btnContactEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactEdit.Click
        Dim frmMaschCont As New frmMaschineContact
        If grdPerson.CurrentRowIndex >= 0 Then
            frmMaschCont.intID = grdPerson.Item(grdPerson.CurrentRowIndex, 0)
            frmMaschCont.intMachID = intID
            frmMaschCont.ShowDialog()
            FillContactPerson()
        Else : Beep()
        End If
    End Sub

    ''' <summary>
    ''' The status dialog adds a row to T_Machine_UpDown. The status list is reloaded only when the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub btnChangeStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeStatus.Click
        Dim frmStatus As New frmMachineStatus
        frmStatus.intMachID = intID
        If frmStatus.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FillUpDown()
        End If
    End Sub

    ''' <summary>
    ''' Status history of this machine, newest Status_d first. Column 0 is the row ID used by
    ''' btnEditStatus.
    ''' </summary>
    Sub FillUpDown()

        Dim strsql As String
        strsql = "Select T_Machine_UpDown.ID,Status_d,SysStatus "
        strsql = strsql & "from T_Machine_UpDown where Mach_ID=" & intID
        FillGrid(strsql & " order by Status_d desc", grdUpDown)
        grdUpDown.TableStyles(0).GridColumnStyles(0).Width = 0
        grdUpDown.TableStyles(0).GridColumnStyles(1).Width = 100
        grdUpDown.TableStyles(0).GridColumnStyles(2).Width = 100
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' SaveData shows its own messages. The form stays open whether or not the save worked.
        If SaveData() = False Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Works from the system config grid, not the parts grid. It looks up the T_Part ID by the
    ''' Part_n in column 1, with quotes doubled so the value stays inside the literal.
    ''' </summary>
    Private Sub btnPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPart.Click
        Dim frmTPart As New frmPart
        Dim intTPartID As Integer
        If grdSysConf.CurrentRowIndex >= 0 Then

            frmTPart.MdiParent = Me.MdiParent
            intTPartID = GetWert("Select ID from T_Part where Part_n='" & Replace(Convert.ToString(grdSysConf.Item(grdSysConf.CurrentRowIndex, 1)), "'", "''") & "'")
            frmTPart.intID = intTPartID
            frmTPart.Show()
        Else : Beep()
        End If
    End Sub

    Private Sub txtAdre_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdre.DoubleClick
        Dim frmKd As New frmKunde

        frmKd.MdiParent = Me.MdiParent
        ' Opens the current site even before any pick, in which case intAdreID is still 0.
        frmKd.intID = intAdreID
        frmKd.Show()
    End Sub

    ''' <summary>
    ''' The chosen address ID is read from column 0 of the dialog's grid. On the first pick it also
    ''' fills delivery, invoice and intCoInID wherever they are still 0. Example: a new machine
    ''' picking address 42 gets 42 in all four, and a later pick of 50 changes only the site.
    ''' </summary>
    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        Dim frmKundeSuchen As New frmEmailSuchen
        If frmKundeSuchen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            intAdreID = frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)
            ' The text is fetched with the same dbo.GetAdreText function Load uses, so picked and
            ' loaded addresses read alike.
            txtAdre.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intAdreID)
            If intDeliID = 0 Then
                intDeliID = frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)
                txtDeli.Text = txtAdre.Text
            End If
            If intInvoID = 0 Then
                intInvoID = frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)
                txtInvo.Text = txtAdre.Text
            End If
            If intCoInID = 0 Then
                intCoInID = frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)
                txtCoIn.Text = txtAdre.Text

            End If
        End If
        ' Disposed here because a form shown with ShowDialog is not disposed when it closes.
        frmKundeSuchen.Dispose()
    End Sub

    Private Sub txtdeli_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeli.DoubleClick
        Dim frmKd As New frmKunde

        frmKd.MdiParent = Me.MdiParent
        frmKd.intID = intDeliID
        frmKd.Show()
    End Sub

    Private Sub btnDeliAdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliAdr.Click
        Dim frmKundeSuchen As New frmEmailSuchen
        If frmKundeSuchen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Unlike btnSite_Click, this replaces the delivery address unconditionally.
            intDeliID = frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)
            txtDeli.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intDeliID)
        End If
        frmKundeSuchen.Dispose()
    End Sub

    Private Sub txtInvo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvo.DoubleClick
        Dim frmKd As New frmKunde

        frmKd.MdiParent = Me.MdiParent
        frmKd.intID = intInvoID
        frmKd.Show()
    End Sub

    Private Sub btnInvoiceAdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvoiceAdr.Click
        Dim frmKundeSuchen As New frmEmailSuchen
        If frmKundeSuchen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Replaces the invoice address unconditionally and refreshes its text from the
            ' database.
            intInvoID = frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)
            txtInvo.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intInvoID)
        End If
        frmKundeSuchen.Dispose()
    End Sub

    Private Sub txtCoIn_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCoIn.DoubleClick
        Dim frmKd As New frmKunde

        frmKd.MdiParent = Me.MdiParent
        frmKd.intID = intCoInID
        frmKd.Show()
    End Sub

    Private Sub btnCoIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCoIn.Click
        Dim frmKundeSuchen As New frmEmailSuchen
        If frmKundeSuchen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Sets intCoInID and its text box only. The other address IDs stay unchanged.
            intCoInID = frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)
            txtCoIn.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intCoInID)
        End If
        frmKundeSuchen.Dispose()

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        ' Closes without calling SaveData, so unsaved edits are dropped.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the selected system config row by its hidden ID and passes this form as frmListe. The
    ''' editor opens without a dialog, so this handler does not reload grdSysConf itself.
    ''' </summary>
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysEdit.Click
        Dim frmSysConfig As New frmSystemConfig
        If grdSysConf.CurrentRowIndex >= 0 Then
            frmSysConfig.MdiParent = Me.MdiParent
            frmSysConfig.intID = grdSysConf.Item(grdSysConf.CurrentRowIndex, 0)
            frmSysConfig.frmListe = Me
            frmSysConfig.Show()
        Else : Beep()
        End If
    End Sub

    Private Sub btnOrderHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderHistory.Click
        Dim frmOrderSuchen As New frmOrderSuchen
        frmOrderSuchen.MdiParent = Me.MdiParent
        ' Prefills the machine number and clears the open-only filter, so closed orders are found
        ' too. Show must come before PerformClick, since a button on a form not yet shown cannot
        ' raise Click.
        frmOrderSuchen.txtMachine.Text = txtMachine_n.Text
        frmOrderSuchen.chkOpen.Checked = False
        frmOrderSuchen.Show()
        frmOrderSuchen.btnSuchen.PerformClick()
    End Sub

    Private Sub btnQuoteHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoteHistory.Click
        Dim frmQuote As New frmQuoteSuchen
        frmQuote.MdiParent = Me.MdiParent
        frmQuote.txtMachine.Text = txtMachine_n.Text
        frmQuote.chkOpen.Checked = False
        frmQuote.Show()
        frmQuote.btnSuchen.PerformClick()
    End Sub

    Private Sub btnSysNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysNew.Click
        ' A child row needs a saved machine ID, so new machines must be saved first.
        If intID = 0 Then
            MsgBox("You have to Save first")
            Exit Sub
        End If
        Dim frmSysConfig As New frmSystemConfig
        frmSysConfig.MdiParent = Me.MdiParent
        frmSysConfig.intMachID = intID
        frmSysConfig.frmListe = Me
        frmSysConfig.Show()
    End Sub

    Private Sub btnTimeBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeBearbeiten.Click
        Dim frmStund As New frmStundenProjekt
        If grdTelTime.CurrentRowIndex >= 0 Then
            frmStund.MdiParent = Me.MdiParent
            ' Opens the time entry by the hidden ID in column 0. The double-click handler below
            ' does the same.
            frmStund.intID = grdTelTime.Item(grdTelTime.CurrentRowIndex, 0)
            frmStund.Show()
        Else : Beep()
        End If
    End Sub

    Private Sub btnPurchHist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmPurchSuchen As New frmPurchaseSuchen
        frmPurchSuchen.MdiParent = Me.MdiParent
        frmPurchSuchen.Show()
        frmPurchSuchen.btnSuchen.PerformClick()
    End Sub

    Private Sub grdPart_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPart.DoubleClick
        Dim frmBestellung As New frmOrder
        If grdPart.CurrentRowIndex >= 0 Then
            frmBestellung.MdiParent = Me.MdiParent
            ' Column 0 here is the order ID, so the whole order opens, not just the line.
            frmBestellung.intID = grdPart.Item(grdPart.CurrentRowIndex, 0)
            frmBestellung.Show()
        Else : Beep()
        End If
    End Sub

    Private Sub grdXL_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdXL.DoubleClick
        Dim frmBestellung As New frmOrder
        If grdXL.CurrentRowIndex >= 0 Then
            frmBestellung.MdiParent = Me.MdiParent
            ' Opens the order the loan line belongs to.
            frmBestellung.intID = grdXL.Item(grdXL.CurrentRowIndex, 0)
            frmBestellung.Show()
        Else : Beep()
        End If
    End Sub

    Private Sub btnConNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConNew.Click
        ' Contract config rows also need the saved machine ID.
        If intID = 0 Then
            MsgBox("You have to Save first")
            Exit Sub
        End If
        Dim frmMaschCont As New frmMaschineContractConf
        frmMaschCont.MdiParent = Me.MdiParent
        frmMaschCont.intMachID = intID
        frmMaschCont.frmListe = Me
        frmMaschCont.Show()
    End Sub

    Private Sub btnConEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConEdit.Click
        Dim frmMaschCont As New frmMaschineContractConf
        If grdConConf.CurrentRowIndex >= 0 Then
            frmMaschCont.MdiParent = Me.MdiParent
            ' Opens the selected contract config row and passes this form as frmListe, as the
            ' system config editor gets it.
            frmMaschCont.intID = grdConConf.Item(grdConConf.CurrentRowIndex, 0)
            frmMaschCont.frmListe = Me
            frmMaschCont.Show()
        Else : Beep()
        End If
    End Sub

    Private Sub grdConConf_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConConf.DoubleClick
        btnConEdit.PerformClick()
    End Sub

    Private Sub grdConConf_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdConConf.Paint
        If grdConConf.VisibleRowCount > 0 Then
            grdConConf.Select(grdConConf.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Copies every system config row whose part is flagged ContractItem into the contract config.
    ''' The contract and warranty dates are taken from the machine row and the comment from the
    ''' system config row. DISTINCT folds identical rows within one copy, but nothing checks rows
    ''' already present, so each click adds the set again.
    ''' </summary>
    Private Sub btnCopySystemConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySystemConf.Click
        Dim strSQL As String
        strSQL = "insert into T_Machine_ContractConf ( Mach_ID,Part_ID,Level,SN,ContractStart_d,ContractEnd_d,Warrend_d,Comment) "
        strSQL = strSQL & "SELECT distinct MACH_ID,PART_ID,LEVEL,SN,CONTRACTSTART_D,CONTRACTEND_D,WARR_END_D,T_MACHINE_SYSTEMCONF.COMMENT "
        strSQL = strSQL & "FROM T_MACHINE_SYSTEMCONF "
        strSQL = strSQL & "INNER JOIN T_MACHINE ON (T_MACHINE_SYSTEMCONF.Mach_ID = T_MACHINE.ID) "
        strSQL = strSQL & "INNER JOIN T_Part ON T_MACHINE_SYSTEMCONF.Part_ID=T_Part.ID  "
        strSQL = strSQL & "WHERE T_Part.ContractItem=1 and Mach_ID = " & intID
        ExecuteSQL(strSQL, 30)
        FillContractConfig()
    End Sub

    Private Sub grdTelTime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTelTime.DoubleClick
        Dim frmStund As New frmStundenProjekt
        If grdTelTime.CurrentRowIndex >= 0 Then
            frmStund.MdiParent = Me.MdiParent
            frmStund.intID = grdTelTime.Item(grdTelTime.CurrentRowIndex, 0)
            frmStund.Show()
        Else : Beep()
        End If
    End Sub

    ''' <summary>
    ''' Deletes only the link row in T_Machine_Contact. The address itself stays.
    ''' </summary>
    Private Sub btnContactDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactDel.Click
        If grdPerson.CurrentRowIndex >= 0 Then
            Dim strSQL As String
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            Else
                strSQL = "Delete from T_Machine_Contact where ID = " & grdPerson.Item(grdPerson.CurrentRowIndex, 0)
                ExecuteSQL(strSQL, 30)
                FillContactPerson()
            End If
        Else : Beep()
        End If
    End Sub

    Private Sub btnContactNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactNew.Click
        If intID = 0 Then
            MsgBox("You have to Save first")
            Exit Sub
        End If
        Dim frmKundeSuchen As New frmEmailSuchen
        If frmKundeSuchen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Links the picked address as a new contact of this machine, with Funktion left empty,
            ' then reloads the list.
            ExecuteSQL("Insert into T_Machine_Contact (Mach_ID,Adre_ID)  values(" & IDToDB(intID) & "," & IDToDB(frmKundeSuchen.grdKunde.Item(frmKundeSuchen.grdKunde.CurrentRowIndex, 0)) & ")", 30)
            FillContactPerson()
        End If
        frmKundeSuchen.Dispose()
    End Sub

    Private Sub btnSysDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysDel.Click
        If grdSysConf.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            Else
                ' The ID list from strGetSelID(0) is placed inside IN ( ), so it must be a
                ' comma-separated list of IDs. The row check above only stops the action on an
                ' empty grid.
                ExecuteSQL("delete from T_Machine_SystemConf where ID in (" & grdSysConf.strGetSelID(0) & ")", 30)
                FillSystemConfig()
            End If
        Else : Beep()
        End If
    End Sub

    Private Sub btnConDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConDel.Click
        If grdConConf.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            Else
                ExecuteSQL("delete from T_Machine_ContractConf where ID in (" & grdConConf.strGetSelID(0) & ")", 30)
                FillContractConfig()
            End If
        Else : Beep()
        End If
    End Sub

    ''' <summary>
    ''' Both boxes are checked by blnNumeric before focus may leave, then stored through NumToDB.
    ''' </summary>
    Private Sub txtSystemID_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSystemID.Validating
        blnNumeric(txtSystemID, e)
    End Sub

    Private Sub txtAnnualSCFee_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAnnualSCFee.Validating
        blnNumeric(txtAnnualSCFee, e)
    End Sub

    Private Sub btnCopyContractDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyContractDetails.Click
        Dim strSQL As String
        ' Both dates must be filled before anything is written.
        If txtContractStart_d.Text <> "" And txtContractEnd_d.Text <> "" Then
            If MsgBox("Do you really want to copy ContractStart and ContractEnd Date ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            Else
                ' Writes the dates as typed in the boxes, saved or not, onto every contract config
                ' row of this machine, then reloads the grid.
                strSQL = "Update T_Machine_ContractConf set ContractStart_d='" & Replace(txtContractStart_d.Text, "'", "''") & "',ContractEnd_d='" & Replace(txtContractEnd_d.Text, "'", "''") & "' where Mach_ID =" & intID
                ExecuteSQL(strSQL, 30)
                FillContractConfig()
            End If

        Else : MsgBox("Please insert ContractStart and ContractEnd Date")
        End If

    End Sub

    Private Sub btnShowCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowCust.Click
        Dim frmKu As New frmKunde
        If grdPerson.CurrentRowIndex >= 0 Then
            frmKu.MdiParent = Me.MdiParent
            ' Column 1 is the contact's address ID, so the customer form opens rather than the
            ' contact link.
            frmKu.intID = grdPerson.Item(grdPerson.CurrentRowIndex, 1)

            frmKu.Show()
        Else : Beep()

        End If
    End Sub

    Private Sub btnPrintMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintMachine.Click
        ' The master query joins the site address for its Internet and Fax fields. A machine
        ' without a matching site address yields no master row.
        Dim strSQLMaster As String = "Select T_Machine.ID,T_Machine.Machine_n,T_Machine.System,T_Machine.System,dbo.GetAdreText(Adre_ID) as Site,dbo.GetAdreText(Deli_ID) as Deli,dbo.GetAdreText(Invo_ID) as Invo,T_Machine.INST_d,T_Machine.WARR_END_d,T_Machine.ContractEnd_d,T_Machine.ContractDet,T_Adresse.Internet,T_Adresse.Fax,T_Machine.site_info from T_Machine inner join T_Adresse on T_Machine.Adre_ID=T_Adresse.ID where T_Machine.ID = " & intID
        Dim strSQLDetail As String
        ' Contacts whose Anre_ID has no master data row drop out of the printout through the inner
        ' join.
        strSQLDetail = "Select T_Machine_Contact.Mach_ID,Anre.GLong as Anrede,T_Adresse.Titel,T_Adresse.Vorname,T_Adresse.Name,T_Adresse.Telefon,T_Adresse.Telefon2,T_Adresse.Email from T_Machine_Contact inner join T_Adresse on T_Machine_Contact.Adre_ID=T_Adresse.ID " & _
            "inner Join T_Masterdata as Anre on T_Adresse.Anre_ID = Anre.ID " & _
            "where T_Machine_Contact.Mach_ID=" & intID
        Dim strSQLDetail2 As String
        strSQLDetail2 = "Select T_Order.Mach_ID,T_Order.order_type,T_Order.Activity,T_Order.Order_n,T_Order.Problem from T_Order where Status <> 'CLOSED'  and T_Order.Mach_ID=" & intID
        Dim strSQLDetail3 As String
        ' Only loan lines not yet returned (Return_d empty) are printed.
        strSQLDetail3 = "SELECT T_Order.Mach_Id,T_Order_Det_XL.Part_n,T_Order_Det_XL.Loan_n,T_Order.Order_Type,T_Order.Order_n,T_Order.Activity,T_Order_Det_XL.ItemDesc,T_Order_Det_XL.SN,T_Order_Det_XL.Delivery_d as ShipDate " & _
            " FROM T_Order_Det_XL INNER JOIN T_Order ON T_Order_Det_XL.Orde_ID = T_Order.ID WHERE T_Order_Det_XL.Return_d is null and Mach_Id = " & intID
        ' Each detail set is related to the master through ID to Mach_ID. That is why every detail
        ' query selects Mach_ID, and renaming that column would break the relation.
        llaReport.SetDataBinding(GetDataSetMaster3Detail(strSQLMaster, strSQLDetail, "ID", "Mach_ID", strSQLDetail2, "ID", "Mach_ID", strSQLDetail3, "ID", "Mach_ID"), "Master")
        ' The List & Label layout file is read from the application folder. Printing goes straight
        ' to preview, with no file or option dialogs.
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\MachineContact.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        llaReport.ConvertCRLF = True
        Try
            ' Ctrl held alone opens the layout designer instead of printing. Ctrl combined with
            ' another modifier prints. Any error from either call is shown as a message.
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grdPerson_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPerson.DoubleClick
        Dim frmKu As New frmKunde
        If grdPerson.CurrentRowIndex >= 0 Then
            frmKu.MdiParent = Me.MdiParent
            ' Same as btnShowCust_Click: opens the contact's address from column 1.
            frmKu.intID = grdPerson.Item(grdPerson.CurrentRowIndex, 1)

            frmKu.Show()
        Else : Beep()

        End If
    End Sub

    Private Sub btnEditStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditStatus.Click
        Dim frmStatus As New frmMachineStatus
        frmStatus.intMachID = intID
        ' A status row must be selected. Its hidden ID then makes the dialog edit that row instead
        ' of adding one.
        If grdUpDown.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If
        frmStatus.intID = grdUpDown.Item(grdUpDown.CurrentRowIndex, 0)

        If frmStatus.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FillUpDown()
        End If
    End Sub

    Private Sub grdUpDown_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdUpDown.Paint
        If grdUpDown.VisibleRowCount > 0 Then
            grdUpDown.Select(grdUpDown.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub grdUpDown_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdUpDown.DoubleClick
        ' Passes the double-click to btnEditStatus, so the same row check and rights apply.
        btnEditStatus.PerformClick()
    End Sub

End Class
