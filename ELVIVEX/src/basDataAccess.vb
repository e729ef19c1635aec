Imports System.Data.OleDb
Imports System.IO
Imports combit.ListLabel11
Imports BriteVan

''' <summary>
''' Every helper below builds its commands on the one connection in g_conDB. ExecuteSQL, UpdatePic,
''' GetDataSet, GetWert and the DataGridView FillGrid also attach myTrans, so they join whatever
''' transaction BeginTransaction last started.
''' </summary>
Module basDataAccess

	Public Const C_NULL As String = "-32768"
	''' <summary>
	''' Created anew on each OpenDB call; every command in this module is built on it.
	''' </summary>
	Public g_conDB As OleDbConnection
	''' <summary>
	''' Set only by BeginTransaction; CommitTransaction and RollbackTransaction act on it, so each
	''' of them needs a prior BeginTransaction or it fails on Nothing.
	''' </summary>
	Private myTrans As OleDbTransaction
	Public WithEvents llaReport As ListLabel
	''' <summary>
	''' Holds the settings key the connection was actually opened from, which may be the one picked
	''' in frmDBSelect rather than the one passed to OpenDB.
	''' </summary>
	Public g_strDBName As String
	''' <summary>
	''' Opens the connection string stored under the settings key strDB; on an OleDbException it
	''' shows the message and lets the user pick another key in frmDBSelect for one more try.
	''' Returns True only when a connection opened and AfterOpenDB finished. Cancelling the dialog
	''' returns False with frm left open, while any exception in the retry closes frm. Exceptions
	''' other than OleDbException from the first attempt are not caught here.
	''' </summary>
	Public Function OpenDB(ByVal frm As frmMain, ByVal strDB As String) As Boolean
		OpenDB = False
		g_conDB = New OleDbConnection

		Try
            g_conDB.ConnectionString = AppSettingsManager.LoadAndGetValue(strDB)
            g_conDB.Open()
			' Assigned before AfterOpenDB because the error handlers of GetWert and GetDataSet,
			' which AfterOpenDB uses, close frmMainForm.
			frmMainForm = frm
			AfterOpenDB(frm, strDB)
			OpenDB = True
		Catch myException As OleDbException
            MessageBox.Show(myException.Message)

            Try
                Dim frm2 = New frmDBSelect()
                If frm2.ShowDialog() = DialogResult.OK Then
                    ' strDB is replaced so that AfterOpenDB records and displays the key that was
                    ' really opened.
                    strDB = frm2.lstDB.SelectedItem
                    ' The same connection object is reused; the failed Open left it closed, so
                    ' only its connection string needs to change.
                    g_conDB.ConnectionString = AppSettingsManager.LoadAndGetValue(frm2.lstDB.SelectedItem)
                    g_conDB.Open()
                    frmMainForm = frm
                    AfterOpenDB(frm, strDB)
                    OpenDB = True
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                frm.Close()
                Return False
            End Try
        End Try
	End Function
	''' <summary>
	''' Session setup run right after the connection opens. The date format is set first so the
	''' queries that follow are read in that order, then the decimal separator, version check, menu
	''' captions, user check, start form and maintenance dialog. frm.Close does not leave this
	''' method, so the later steps still run after a close.
	''' </summary>
	Private Sub AfterOpenDB(ByVal frm As frmMain, ByVal strDB As String)
		Dim frmStart As New frmStart()
		' SET DATEFORMAT applies to the whole session, so date literals in every later SQL string
		' on this connection are parsed in the order given by strDateFormatSQL.
		ExecuteSQL("SET DATEFORMAT " & strDateFormatSQL)

		' Format follows the current culture: it gives "1.50" where the separator is a dot and
		' "1,50" where it is a comma, and g_DezTrenn records which one applies.
		If InStr(Format(1.5, "0.00"), ".") <> 0 Then
			g_DezTrenn = "."
		Else
			g_DezTrenn = ","
		End If
		g_strDBName = strDB

		' Compares the version stored in parameter "Vers" with the running version; on a mismatch
		' frmAfterLoginVersion is shown, and choosing Cancel there closes the main form.
		If strGetParameter("Vers") <> AppSettingsManager.strGetVersion Then
			Dim frmVersion As New frmAfterLoginVersion
			If frmVersion.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
				frm.Close()
			End If
		End If
        ' The caption shows the running version and the settings key of the open database.
        frm.Text = "Garnevo CURE Version: " & AppSettingsManager.strGetVersion & " Client: " & strDB

		' Each caption is the GType that T_MasterType holds for a PrgType code; GetWert returns
		' Nothing when no row matches. The codes for items 10 and 11 are spelled 'Ke10' and
		' 'Ke11', so new rows must use those exact codes.
		frm.mnuStammKen1.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken1'")
		frm.mnuStammKen2.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken2'")
		frm.mnuStammKen3.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken3'")
		frm.mnuStammKen4.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken4'")
        frm.mnuStammKen5.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken5'")
        frm.mnuStammKen10.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ke10'")
        frm.mnuStammKen11.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ke11'")

        ' A result of 0 is treated as "no matching user"; a message is shown and the main form is
        ' closed.
        If intGetUserID() = 0 Then
            MsgBox("User not found, please contact your Administrator.")
            frm.Close()
        End If

		' The start form opens as an MDI child of the main form.
		frmStart.MdiParent = frm
		frmStart.Show()

		' When blnWartung reports true, frmDBWartung is shown modally after the start form is
		' already visible.
		If blnWartung() Then
			Dim frm2 As New frmDBWartung
			frm2.ShowDialog()
		End If
    End Sub
#Region "Transaktions Management"
	''' <summary>
	''' Stores the new transaction in myTrans so that later helper calls enlist in it without being
	''' passed it. While a transaction is pending, OleDb rejects commands on this connection whose
	''' Transaction property is not set.
	''' </summary>
	Public Function BeginTransaction() As OleDbTransaction
		myTrans = g_conDB.BeginTransaction()
		Return myTrans
	End Function

	''' <summary>
	''' Commits the transaction from the latest BeginTransaction.
	''' </summary>
	Public Sub CommitTransaction()
		myTrans.Commit()
	End Sub

	''' <summary>
	''' Rolls back the transaction from the latest BeginTransaction.
	''' </summary>
	Public Sub RollbackTransaction()
		myTrans.Rollback()
	End Sub
#End Region


    ''' <summary>
    ''' Fills table "Inhalt" of a new DataSet "Grid" from strSQL, then binds it to the custom grid
    ''' and resets its table styles. On an OleDbException the message and the SQL are shown and the
    ''' grid keeps its previous binding and settings.
    ''' </summary>
    Public Sub FillGrid(ByVal strSQL As String, ByVal grdGrid As clsDatagrid)
        Dim cmdCommand As OleDbCommand
        Dim dadAdapter As OleDbDataAdapter
        Dim dasDB As DataSet
        Dim tsSytle As DataGridTableStyle

        cmdCommand = New OleDbCommand(strSQL, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        dasDB = New DataSet("Grid")
        tsSytle = New DataGridTableStyle

        Try
            dadAdapter.Fill(dasDB, "Inhalt")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQL)
            Exit Sub
        End Try
        ' These grid properties are set only after a successful Fill, so a failed query leaves the
        ' grid's earlier SQL, date format and connection string in place.
        grdGrid.strSQLCom = strSQL
        grdGrid.strDateFormat = strDateFormatSQL()
        grdGrid.strCon = g_conDB.ConnectionString

        'Daten an das Grid binden.
        grdGrid.SetDataBinding(dasDB, "Inhalt")


        'Style zurücksetzen
        grdGrid.TableStyles.Clear()

        'Hinzufügen einer einzigen Tabellen-Formatvorlage
        tsSytle.MappingName = grdGrid.DataMember
        ' The style's MappingName was set to the grid's DataMember ("Inhalt") so it applies to the
        ' bound table. The collection is cleared first because two styles with the same
        ' MappingName cannot be added.
        grdGrid.TableStyles.Add(tsSytle)

    End Sub
    ''' <summary>
    ''' Same query path as the clsDatagrid overload, but this one joins myTrans and binds Tables(0)
    ''' directly as the DataSource, with no table styles involved.
    ''' </summary>
    Public Sub FillGrid(ByVal strSQL As String, ByVal grdGrid As DataGridView)
        Dim cmdCommand As OleDbCommand
        Dim dadAdapter As OleDbDataAdapter
        Dim dasDB As DataSet
        Dim tsSytle As DataGridTableStyle

        cmdCommand = New OleDbCommand(strSQL, g_conDB)
        cmdCommand.Transaction = myTrans
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        dasDB = New DataSet("Grid")
        tsSytle = New DataGridTableStyle

        Try
            dadAdapter.Fill(dasDB, "Inhalt")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQL)
            Exit Sub
        End Try
        'Daten an das Grid binden.
        grdGrid.DataSource = dasDB.Tables(0)

    End Sub
    ''' <summary>
    ''' Runs a statement that returns no rows, within myTrans if one is set. The timeout is in
    ''' seconds and defaults to 30. Returns True on success; on an OleDbException it shows the
    ''' message with the SQL and returns False. Other exception types propagate.
    ''' </summary>
    Public Function ExecuteSQL(ByVal strsql As String, Optional ByVal intTimeOut As Integer = 30) As Boolean
        Dim cmdCommand As OleDbCommand

        cmdCommand = New OleDbCommand(strsql, g_conDB)
        cmdCommand.CommandTimeout = intTimeOut
        Try
            cmdCommand.Transaction = myTrans
            cmdCommand.ExecuteNonQuery()
            ExecuteSQL = True
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strsql)
            Return False
        End Try
    End Function
    Public Function UpdatePic(ByVal strsql As String, ByVal pic As System.Drawing.Image) As Boolean
        Dim cmdCommand As OleDbCommand

        cmdCommand = New OleDbCommand(strsql, g_conDB)
        Try
            Dim picstream As New MemoryStream
            pic.Save(picstream, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' A VB array is declared by its upper bound, so Length - 1 gives exactly Length bytes;
            ' for example, a 2048-byte stream gives indices 0 to 2047.
            Dim picbuffer(picstream.Length - 1) As Byte
            ' Save leaves the stream position at the end, so without rewinding, Read would copy no
            ' bytes.
            picstream.Position = 0
            picstream.Read(picbuffer, 0, CInt(picstream.Length))
            Dim param As OleDbParameter = New OleDbParameter( _
                            "@Pic", _
                            OleDbType.VarBinary, _
                            picbuffer.Length, _
                            ParameterDirection.Input, False, 0, 0, Nothing, _
                            DataRowVersion.Default, picbuffer)
            cmdCommand.Parameters.Add(param)

            cmdCommand.Transaction = myTrans
            cmdCommand.ExecuteNonQuery()
            UpdatePic = True
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strsql)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills table "Inhalt" of a new DataSet "Grid" within myTrans. On an OleDbException it shows
    ''' the SQL, closes frmMainForm and still returns the DataSet, which may then have no table.
    ''' FillForm, FillParameterForm and strGetAnrede index Tables(0) directly.
    ''' </summary>
    Public Function GetDataSet(ByVal strsql As String) As DataSet
        Dim cmdCommand As OleDbCommand
        Dim dadAdapter As OleDbDataAdapter
        Dim dasGrid As DataSet

        cmdCommand = New OleDbCommand(strsql, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        dasGrid = New DataSet("Grid")
        Try
            cmdCommand.Transaction = myTrans
            dadAdapter.Fill(dasGrid, "Inhalt")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strsql)

            frmMainForm.Close()
        End Try
        Return dasGrid
    End Function
    ''' <summary>
    ''' Loads strSQLMaster into "Master" and strSQLDetail into "Detail", then relates them as
    ''' "Master2Detail" from strMasterCol to strDetailCol. Neither query sets Transaction. A
    ''' DataRelation built this way also creates constraints, so master key values must be unique
    ''' and every detail value must have a master row, or Relations.Add throws. A failed Fill
    ''' returns whatever was loaded so far.
    ''' </summary>
    Public Function GetDataSetMasterDetail(ByVal strSQLMaster As String, ByVal strSQLDetail As String, ByVal strMasterCol As String, ByVal strDetailCol As String) As DataSet
        Dim cmdCommand As OleDbCommand
        Dim dadAdapter As OleDbDataAdapter
        Dim dasGrid As DataSet
        Dim colMaster, colDetail As DataColumn
        Dim relMaster2Detail As DataRelation

        cmdCommand = New OleDbCommand(strSQLMaster, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        dasGrid = New DataSet("Grid")
        Try
            dadAdapter.Fill(dasGrid, "Master")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQLMaster)
            frmMainForm.Close()
            Return dasGrid
        End Try

        'das Detail einlesen 
        cmdCommand = New OleDbCommand(strSQLDetail, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        Try
            dadAdapter.Fill(dasGrid, "Detail")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQLDetail)
            frmMainForm.Close()
            Return dasGrid
        End Try

        'den Relationscode definieren -  die Tabellen verknüpfen
        colMaster = dasGrid.Tables("Master").Columns(strMasterCol)
        colDetail = dasGrid.Tables("Detail").Columns(strDetailCol)
        relMaster2Detail = New DataRelation("Master2Detail", colMaster, colDetail)
        dasGrid.Relations.Add(relMaster2Detail)
        Return dasGrid
    End Function

    ''' <summary>
    ''' Same pattern as GetDataSetMasterDetail, with three detail tables "Detail1" to "Detail3",
    ''' each related to "Master" through its own column pair as "Master2Detail1" to
    ''' "Master2Detail3". Each relation is added right after its detail table loads, so a later Fill
    ''' failure returns a DataSet with the earlier relations already in place.
    ''' </summary>
    Public Function GetDataSetMaster3Detail(ByVal strSQLMaster As String, ByVal strSQLDetail1 As String, ByVal strMasterCol1 As String, ByVal strDetailCol1 As String, ByVal strSQLDetail2 As String, ByVal strMasterCol2 As String, ByVal strDetailCol2 As String, ByVal strSQLDetail3 As String, ByVal strMasterCol3 As String, ByVal strDetailCol3 As String) As DataSet
        Dim cmdCommand As OleDbCommand
        Dim dadAdapter As OleDbDataAdapter
        Dim dasGrid As DataSet
        Dim colMaster, colDetail As DataColumn
        Dim relMaster2Detail As DataRelation

        cmdCommand = New OleDbCommand(strSQLMaster, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        dasGrid = New DataSet("Grid")
        Try
            dadAdapter.Fill(dasGrid, "Master")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQLMaster)
            frmMainForm.Close()
            Return dasGrid
        End Try

        'das Detaila einlesen 
        cmdCommand = New OleDbCommand(strSQLDetail1, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        Try
            dadAdapter.Fill(dasGrid, "Detail1")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQLDetail1)
            frmMainForm.Close()
            Return dasGrid
        End Try
        'den Relationscode definieren -  die Tabellen verknüpfen
        colMaster = dasGrid.Tables("Master").Columns(strMasterCol1)
        ' Columns is looked up by name; a name that does not exist returns Nothing, and the
        ' DataRelation constructor then throws.
        colDetail = dasGrid.Tables("Detail1").Columns(strDetailCol1)
        relMaster2Detail = New DataRelation("Master2Detail1", colMaster, colDetail)
        dasGrid.Relations.Add(relMaster2Detail)


        'das Detailb einlesen 
        cmdCommand = New OleDbCommand(strSQLDetail2, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        Try
            dadAdapter.Fill(dasGrid, "Detail2")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQLDetail2)
            frmMainForm.Close()
            Return dasGrid
        End Try
        'den Relationscode definieren -  die Tabellen verknüpfen
        colMaster = dasGrid.Tables("Master").Columns(strMasterCol2)
        colDetail = dasGrid.Tables("Detail2").Columns(strDetailCol2)
        relMaster2Detail = New DataRelation("Master2Detail2", colMaster, colDetail)
        dasGrid.Relations.Add(relMaster2Detail)


        'das Detailc einlesen 
        cmdCommand = New OleDbCommand(strSQLDetail3, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        Try
            dadAdapter.Fill(dasGrid, "Detail3")
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strSQLDetail3)
            frmMainForm.Close()
            Return dasGrid
        End Try
        'den Relationscode definieren -  die Tabellen verknüpfen
        colMaster = dasGrid.Tables("Master").Columns(strMasterCol3)
        colDetail = dasGrid.Tables("Detail3").Columns(strDetailCol3)
        relMaster2Detail = New DataRelation("Master2Detail3", colMaster, colDetail)
        dasGrid.Relations.Add(relMaster2Detail)

        Return dasGrid
    End Function
    ''' <summary>
    ''' Copies the first row of strsql into controls whose names, from the fourth character on,
    ''' match a column name. It looks at top-level controls, the children of top-level GroupBoxes,
    ''' controls on TabControl pages and the children of GroupBoxes on those pages; nothing deeper
    ''' is reached. The query must return at least one row, since Rows(0) is read unguarded.
    ''' </summary>
    Public Sub FillForm(ByVal strsql As String, ByVal frmForm As Form)

        Dim dasdb As DataSet
        Dim ctlItem As Control
        Dim ctlItem2 As Control
        Dim tabItem As TabPage
        Dim ctlRad As Control
        dasdb = New DataSet("Form")
        ctlItem = New Control

        ' The DataSet created above is replaced by the one GetDataSet returns.
        dasdb = GetDataSet(strsql)
        For Each ctlItem In frmForm.Controls
            FillPane(ctlItem, dasdb)
            If TypeOf ctlItem Is GroupBox Then
                If dasdb.Tables(0).Columns.Contains(Mid(ctlItem.Name, 4)) Then
                    For Each ctlRad In ctlItem.Controls
                        ' A GroupBox named, for example, "grpArt" with column Art = 3 checks the
                        ' radio button named "optArt3" inside it.
                        If ctlRad.Name = "opt" & Mid(ctlItem.Name, 4) & dasdb.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)) Then
                            CType(ctlRad, RadioButton).Checked = True
                        End If
                    Next
                End If

                For Each ctlItem2 In ctlItem.Controls
                    FillPane(ctlItem2, dasdb)
                Next ctlItem2
            End If
            If TypeOf ctlItem Is TabControl Then
                For Each tabItem In CType(ctlItem, TabControl).TabPages
                    For Each ctlItem2 In tabItem.Controls
                        FillPane(ctlItem2, dasdb)
                        If TypeOf ctlItem2 Is GroupBox Then
                            If dasdb.Tables(0).Columns.Contains(Mid(ctlItem2.Name, 4)) Then
                                For Each ctlRad In ctlItem2.Controls
                                    If ctlRad.Name = "opt" & Mid(ctlItem2.Name, 4) & dasdb.Tables(0).Rows(0).Item(Mid(ctlItem2.Name, 4)) Then
                                        CType(ctlRad, RadioButton).Checked = True
                                    End If
                                Next
                            End If

                            For Each ctlItem3 As Control In ctlItem2.Controls
                                FillPane(ctlItem3, dasdb)
                            Next ctlItem3
                        End If
                    Next ctlItem2
                Next
            End If
        Next ctlItem

    End Sub
    ''' <summary>
    ''' Fills one control from row 0 of the first table according to its type. Mid(name, 4) drops
    ''' the three-letter prefix, so "txtName" reads column "Name". DBNull values are skipped for
    ''' text boxes, pickers and check boxes.
    ''' </summary>
    Private Sub FillPane(ByVal ctlItem As Control, ByVal dasDB As DataSet)
        If TypeOf ctlItem Is TextBox Then
            If dasDB.Tables(0).Columns.Contains(Mid(ctlItem.Name, 4)) AndAlso Not TypeOf dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)) Is DBNull Then
                ' A name such as "txtStart_d" reads column "Start_d", and the value is formatted
                ' as a short date, so any time part is not shown.
                If Right(ctlItem.Name, 2) = "_d" Then
                    ctlItem.Text = Format(dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)), "d")
                Else
                    ctlItem.Text = dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)).ToString
                End If
            End If
        End If
        If TypeOf ctlItem Is DateTimePicker Then
            If dasDB.Tables(0).Columns.Contains(Mid(ctlItem.Name, 4)) AndAlso Not TypeOf dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)) Is DBNull Then
                ' Formatting to a short date and parsing it back with CDate drops the time of day
                ' before the value reaches the picker.
                CType(ctlItem, DateTimePicker).Value = CDate(Format(dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)), "d"))   ' Mono takes Text only in the picker's own format
            End If
        End If
        ' An "_ID" column wins: "cboKunde" first looks for "Kunde_ID" and sets SelectedValue,
        ' skipping empty or DBNull values. Only without that column is the plain "Kunde" column
        ' used, selected by value when the string is in Items, otherwise written into Text.
        If TypeOf ctlItem Is ComboBox Then
            If dasDB.Tables(0).Columns.Contains(Mid(ctlItem.Name, 4) & "_ID") Then
                If dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4) & "_ID").ToString <> "" Then
                    CType(ctlItem, ComboBox).SelectedValue = dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4) & "_ID")
                End If
            ElseIf dasDB.Tables(0).Columns.Contains(Mid(ctlItem.Name, 4)) Then
                If CType(ctlItem, ComboBox).Items.Contains(dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)).ToString) Then
                    CType(ctlItem, ComboBox).SelectedValue = dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)).ToString
                Else
                    CType(ctlItem, ComboBox).Text = dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)).ToString
                    ' When Text reads back empty after the assignment, the selection is cleared
                    ' and the text is assigned once more.
                    If CType(ctlItem, ComboBox).Text = "" Then
                        CType(ctlItem, ComboBox).SelectedIndex = -1
                        CType(ctlItem, ComboBox).Text = dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)).ToString
                    End If
                End If

            End If
        End If
        If TypeOf ctlItem Is CheckBox Then
            If dasDB.Tables(0).Columns.Contains(Mid(ctlItem.Name, 4)) AndAlso Not TypeOf dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)) Is DBNull Then
                ' The column value is converted to Boolean on assignment, so a bit column or a
                ' numeric 0 / non-zero value works here.
                CType(ctlItem, CheckBox).Checked = dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4))
            End If
        End If
        If TypeOf ctlItem Is RichTextBox Then
            If dasDB.Tables(0).Columns.Contains(Mid(ctlItem.Name, 4)) Then
                ' No DBNull check is done here; the value passes through mvs and must be RTF
                ' markup, because the Rtf setter rejects text that is not valid RTF.
                CType(ctlItem, RichTextBox).Rtf = mvs(dasDB.Tables(0).Rows(0).Item(Mid(ctlItem.Name, 4)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads all T_Parameter rows once, then hands each top-level control to FillParameterPane,
    ''' which matches controls by name to PrgValue.
    ''' </summary>
    Public Sub FillParameterForm(ByVal frmForm As Form)

        Dim dtaSQL As DataTable
        Dim ctlItem As Control
        dtaSQL = GetDataSet("Select PrgValue,Value from T_Parameter").Tables(0)

        ctlItem = New Control
        For Each ctlItem In frmForm.Controls
            FillParameterPane(ctlItem, dtaSQL)
        Next ctlItem

    End Sub
    ''' <summary>
    ''' Recurses through TabControl pages, GroupBoxes and Panels to any depth. Each other control is
    ''' looked up by the filter PrgValue = 'Key', where Key is its name from the fourth character,
    ''' so "numDays" finds PrgValue 'Days'. Check boxes and radio buttons are only set when the
    ''' value is "1"; a "0" leaves whatever state the form designer gave them.
    ''' </summary>
    Private Sub FillParameterPane(ByVal ctlItem As Control, ByVal dtPara As DataTable)

        Dim tabItem As TabPage
        Dim ctlItem2 As Control
        Dim ctlItem3 As Control

        Dim rows() As DataRow
        Dim strVal As String

        If TypeOf ctlItem Is TabControl Then
            For Each tabItem In CType(ctlItem, TabControl).TabPages

                For Each ctlItem2 In tabItem.Controls

                    FillParameterPane(ctlItem2, dtPara)
                Next

            Next
        ElseIf TypeOf ctlItem Is GroupBox Or TypeOf ctlItem Is Panel Then
            For Each ctlItem3 In ctlItem.Controls
                FillParameterPane(ctlItem3, dtPara)

            Next
        Else
            ' Only the first matching row is used when PrgValue is duplicated.
            rows = dtPara.Select("PrgValue = '" & Mid(ctlItem.Name, 4) & "'")
            If rows.GetLength(0) > 0 Then
                strVal = mvs(rows(0).Item("Value"))
                If TypeOf ctlItem Is TextBox Then
                    If strVal <> "" Then
                        If Right(ctlItem.Name, 2) = "_d" Then
                            ctlItem.Text = Format(strVal, "d")
                        Else
                            ctlItem.Text = strVal
                        End If

                    End If
                ElseIf TypeOf ctlItem Is NumericUpDown Then
                    If strVal <> "" Then
                        ctlItem.Text = strVal
                    End If
                ElseIf TypeOf ctlItem Is ComboBox Then
                    If strVal <> "" Then
                        CType(ctlItem, ComboBox).SelectedValue = strVal
                    End If
                ElseIf TypeOf ctlItem Is CheckBox Then
                    If strVal = "1" Then
                        CType(ctlItem, CheckBox).Checked = True
                    End If
                ElseIf TypeOf ctlItem Is RadioButton Then
                    If strVal = "1" Then
                        CType(ctlItem, RadioButton).Checked = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes each enabled control back to T_Parameter using the same name-to-PrgValue rule that
    ''' FillParameterForm reads with.
    ''' </summary>
    Public Sub SaveParameterForm(ByVal frmForm As Form)

        Dim ctlItem As Control

        ctlItem = New Control
        For Each ctlItem In frmForm.Controls
            SaveParameterPane(ctlItem)
        Next ctlItem

    End Sub
    ''' <summary>
    ''' Only UPDATE statements are issued, so a control whose PrgValue has no row changes nothing.
    ''' Check boxes and radio buttons are stored as '1' or '0', which FillParameterPane reads back
    ''' by testing for "1". Disabled controls are not written.
    ''' </summary>
    Private Sub SaveParameterPane(ByVal ctlItem As Control)
        Dim tabItem As TabPage
        Dim ctlItem2 As Control

        If TypeOf ctlItem Is GroupBox Or TypeOf ctlItem Is Panel Then
            For Each ctlItem2 In ctlItem.Controls
                SaveParameterPane(ctlItem2)
            Next
        ElseIf TypeOf ctlItem Is TabControl Then
            For Each tabItem In CType(ctlItem, TabControl).TabPages
                For Each ctlItem2 In tabItem.Controls
                    SaveParameterPane(ctlItem2)
                Next
            Next
        ElseIf TypeOf ctlItem Is TextBox Then
            If ctlItem.Enabled Then
                ' No quotes are added here, so TxtToDB has to supply the complete SQL value
                ' expression.
                ExecuteSQL("update T_Parameter set Value=" & TxtToDB(ctlItem.Text) & " where PrgValue='" & Mid(ctlItem.Name, 4) & "'")
            End If
        ElseIf TypeOf ctlItem Is NumericUpDown Then
            If ctlItem.Enabled Then
                ' Apostrophes are doubled inside the quoted literal, so a value like O'Brien is
                ' written as 'O''Brien'.
                ExecuteSQL("update T_Parameter set Value='" & Replace(ctlItem.Text, "'", "''") & "' where PrgValue='" & Mid(ctlItem.Name, 4) & "'")
            End If
        ElseIf TypeOf ctlItem Is ComboBox Then
            If ctlItem.Enabled Then
                ExecuteSQL("update T_Parameter set Value='" & Replace(ctlItem.Text, "'", "''") & "' where PrgValue='" & Mid(ctlItem.Name, 4) & "'")
            End If
        ElseIf TypeOf ctlItem Is CheckBox Then
            If ctlItem.Enabled Then
                ExecuteSQL("update T_Parameter set Value='" & IIf(CType(ctlItem, CheckBox).Checked, "1", "0") & "' where PrgValue='" & Mid(ctlItem.Name, 4) & "'")
            End If
        ElseIf TypeOf ctlItem Is RadioButton Then
            If ctlItem.Enabled Then
                ExecuteSQL("update T_Parameter set Value='" & IIf(CType(ctlItem, RadioButton).Checked, "1", "0") & "' where PrgValue='" & Mid(ctlItem.Name, 4) & "'")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the first column of the first row, converted to String, within myTrans if one is
    ''' set. It returns Nothing when there is no row, when the value is DBNull, or after any
    ''' exception, which also shows the SQL and closes frmMainForm. Numeric results come back as
    ''' strings, for example 5 as "5", which callers such as blnGetRecht compare as numbers.
    ''' </summary>
    Public Function GetWert(ByVal strsql As String) As String
        Dim cmdCommand As OleDbCommand
        Dim redReader As OleDbDataReader
        Try
            cmdCommand = New OleDbCommand(strsql, g_conDB)
            cmdCommand.Transaction = myTrans
            redReader = cmdCommand.ExecuteReader()
            If redReader.Read() Then
                If Not TypeOf (redReader.Item(0)) Is DBNull Then
                    GetWert = redReader.Item(0)
                End If
            End If
            redReader.Close()
        Catch myException As Exception
            MessageBox.Show(myException.Message & "   SQL: " & strsql)

            frmMainForm.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns an open reader that the caller owns and must close; no transaction is attached. On
    ''' any exception it shows the SQL, closes frmMainForm and returns Nothing.
    ''' </summary>
    Public Function GetReader(ByVal strsql As String) As OleDbDataReader
        Dim cmdCommand As OleDbCommand
        Dim redReader As OleDbDataReader
        Try
            cmdCommand = New OleDbCommand(strsql, g_conDB)
            redReader = cmdCommand.ExecuteReader()
            Return redReader
        Catch myException As Exception
            MessageBox.Show(myException.Message & "   SQL: " & strsql)
            frmMainForm.Close()
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Looks up one T_Parameter value by PrgValue, doubling apostrophes in the key; a missing key
    ''' yields Nothing.
    ''' </summary>
    Public Function strGetParameter(ByVal strParameter As String) As String
        Dim strsql As String
        strsql = "Select Value from T_Parameter where PrgValue='" & Replace(strParameter, "'", "''") & "'"

        Return GetWert(strsql)
    End Function

    ''' <summary>
    ''' Returns the database name reported by the open connection.
    ''' </summary>
    Public Function strGetDBName() As String
        Return g_conDB.Database.ToString
    End Function
    ''' <summary>
    ''' Builds a multi-line address in one SQL expression, with lines joined on the server by
    ''' Char(13) + Char(10). If the address has a Main_ID, name, street, postcode and town come from
    ''' that main row, while the salutation line uses the person at intAdreID. A Main_ID of 0 or
    ''' NULL makes IIf fall back to intAdreID itself.
    ''' </summary>
    Public Function strGetAnschrift(ByVal intAdreID As Integer) As String
        Dim intHauptAdr As Integer
        ' GetWert returns Nothing for a NULL Main_ID, and that converts to 0 for the Integer.
        intHauptAdr = GetWert("Select Main_ID from T_Adresse where ID=" & intAdreID)
        Dim strAdresse As String = "select Name + Char(13) + Char(10) + isnull(T_Adresse.name2+ Char(13) + Char(10),'')"
        Dim strAnrede As String
        strAnrede = GetWert("Select T_MasterData.GLong from T_Adresse,T_MasterData where T_MasterData.ID=T_Adresse.Anre_ID and T_Adresse.ID=" & intAdreID)
        ' Only the values "Herr" and "Frau" add a salutation line ("Herrn …" or "Frau …" followed
        ' by first name and name); any other value adds none. The name is placed in the SQL as a
        ' literal with its apostrophes doubled.
        If strAnrede = "Herr" Then
            strAdresse = strAdresse & "+ 'Herrn " & Replace(mvs(GetWert("select isnull(Vorname+' ','')+ Name from T_Adresse where ID=" & intAdreID)), "'", "''") & "'+ Char(13) + Char(10) "
        ElseIf strAnrede = "Frau" Then
            strAdresse = strAdresse & "+ 'Frau " & Replace(mvs(GetWert("select isnull(Vorname+' ','')+ Name from T_Adresse where ID=" & intAdreID)), "'", "''") & "'+ Char(13) + Char(10) "
        End If

        strAdresse = strAdresse & "+ isnull(strasse,'')+ Char(13) + Char(10)+ isnull(plz,'')+ ' '+ isnull(ort,'') from T_Adresse where ID in ( " & IIf(intHauptAdr = 0, intAdreID, intHauptAdr) & ")"

        Return GetWert(strAdresse)
    End Function
    ''' <summary>
    ''' Fills the salutation template held in T_MasterData.Zusatz for the address's Anre_ID,
    ''' replacing &lt;Titel&gt;, &lt;Name&gt; and &lt;Vorname&gt;. With blnShort, &lt;Titel&gt; is
    ''' removed, so "Dear &lt;Titel&gt; &lt;Name&gt;" becomes "Dear  &lt;Name&gt;" with two spaces.
    ''' The inner join must return a row, or Rows(0) throws.
    ''' </summary>
    Public Function strGetAnrede(ByVal intAdreID As Integer, Optional ByVal blnShort As Boolean = False) As String
        Dim strZusatz As String
        Dim dtaAnrede As DataSet
        Dim dtrAnrede As DataRow

        dtaAnrede = GetDataSet("Select T_Adresse.Name,T_Adresse.Vorname, T_Adresse.Titel,T_MasterData.Zusatz from T_Adresse, T_MasterData where T_Adresse.Anre_ID = T_MasterData.ID and T_Adresse.ID=" & intAdreID)
        dtrAnrede = dtaAnrede.Tables(0).Rows(0)

        If blnShort Then
            strZusatz = Replace(mvs(dtrAnrede.Item("Zusatz")), "<Titel>", "")
        Else
            strZusatz = Replace(mvs(dtrAnrede.Item("Zusatz")), "<Titel>", mvs(dtrAnrede.Item("Titel")))
        End If
        strZusatz = Replace(strZusatz, "<Name>", mvs(dtrAnrede.Item("Name")))
        strZusatz = Replace(strZusatz, "<Vorname>", mvs(dtrAnrede.Item("Vorname")))
        Return strZusatz
    End Function

    ''' <summary>
    ''' Counts active rights with short code strRecht that reach the current Windows user name
    ''' through the user's group; any count above 0 returns True.
    ''' </summary>
    Public Function blnGetRecht(ByVal strRecht As String) As Boolean
        Dim strSQL As String

        strSQL = "select count(*) from T_GruppenRechte inner join T_Rechte on T_GruppenRechte.Rech_ID=T_Rechte.ID "
        strSQL = strSQL & "inner join T_UserGruppe on T_GruppenRechte.UsGr_ID=T_UserGruppe.ID "
        strSQL = strSQL & "inner join T_User on T_User.UsGr_ID=T_UserGruppe.ID "
        strSQL = strSQL & "where T_Rechte.Kurz='" & Replace(strRecht, "'", "''") & "' "
        strSQL = strSQL & "and sysname='" & Replace(System.Environment.UserName, "'", "''") & "' "
        strSQL = strSQL & "and T_Rechte.Inaktiv=0 "

        Return IIf(GetWert(strSQL) > 0, True, False)
    End Function

    ''' <summary>
    ''' Inserts one fixed row with four parameters that bind to the ? markers in order; the names p1
    ''' to p4 are not used for matching.
    ''' </summary>
    Sub InsertProjektMitarbeiterTest()

        Dim cmdCommand As OleDbCommand
        Dim redReader As OleDbDataReader
        Dim strsql As String

        strsql = "insert into T_ProjektMitarbeiter (Proj_ID,User_ID,Stundensatz,PMAr_ID) values(?,?,?,?)"
        cmdCommand = New OleDbCommand(strsql, g_conDB)


        cmdCommand.Parameters.Add("p1", OleDb.OleDbType.Integer).Value = 8
        cmdCommand.Parameters.Add("p2", OleDb.OleDbType.Integer).Value = 1
        cmdCommand.Parameters.Add("p3", OleDb.OleDbType.Currency).Value = "12.00"
        cmdCommand.Parameters.Add("p4", OleDb.OleDbType.Integer).Value = 235

        redReader = cmdCommand.ExecuteReader()

    End Sub
    ''' <summary>
    ''' Averages the cost of the units in stock, assuming the newest receipts are still on hand.
    ''' Receipts are walked newest first, one unit at a time, until the stock quantity is reached.
    ''' For example, with 5 in stock and receipts of 3 at 10 then 4 at 12, the sum is 3×10 + 2×12 =
    ''' 54, giving 54 / 5 = 10.8. With no stock, LastStdCost is used instead.
    ''' </summary>
    Public Function dblGetAverage(ByVal Part_ID As Integer) As Double

        Dim intPartQty As Integer = CInt(mvn(GetWert("Select sum(Qty) as Qty from T_Warehouse_Part where Part_ID = " & Part_ID)))
        Dim dblStdCost As Double
        Dim intCurrentPartQty As Integer = 0
        If intPartQty = 0 Then
            dblStdCost = mvn(GetWert("Select LastStdCost from T_Part where ID = " & Part_ID))
        Else
            Dim strPartn As String = GetWert("Select Part_n from T_Part where ID = " & Part_ID)
            Dim dtaReceipt As DataSet
            ' Each receipt cost is multiplied by its exchange rate in the query, so the average is
            ' in converted amounts.
            dtaReceipt = GetDataSet("select T_Rec_Det.Qty, (T_Rec_Det.Cost*T_Rec.ExRate) as Cost from T_Rec_Det inner join T_Rec on (T_Rec_Det.Rec_ID = T_Rec.ID) where T_Rec_Det.Part_n = '" & Replace(strPartn, "'", "''") & "' order by T_Rec.Rec_d desc")

            For Each drwRec As DataRow In dtaReceipt.Tables(0).Rows
                Dim i As Integer
                For i = 1 To CInt(drwRec("Qty"))
                    dblStdCost += drwRec("Cost")
                    intCurrentPartQty += 1
                    If intCurrentPartQty = intPartQty Then
                        Exit For
                    End If
                Next
                ' If receipts cover fewer units than the stock, or the stock is negative, the loop
                ' runs through every receipt and the average covers all units found.
                If intCurrentPartQty = intPartQty Then
                    Exit For
                End If
            Next
            If intCurrentPartQty > 0 Then
                dblStdCost = dblStdCost / intCurrentPartQty
            End If
        End If

        ' Math.Round rounds a midpoint to the nearest even digit by default.
        Return Math.Round(dblStdCost, 2)
    End Function
    ''' <summary>
    ''' Works like GetDataSet but inserts a blank row at index 0. That row gets 0 when the first
    ''' column is named "ID" and DBNull everywhere otherwise. No transaction is attached.
    ''' </summary>
    Public Function GetDataSetC(ByVal strsql As String) As DataSet
        Dim cmdCommand As OleDbCommand
        Dim dadAdapter As OleDbDataAdapter
        Dim dasGrid As DataSet

        cmdCommand = New OleDbCommand(strsql, g_conDB)
        dadAdapter = New OleDbDataAdapter(cmdCommand)
        dasGrid = New DataSet("Grid")
        Try
            dadAdapter.Fill(dasGrid, "Inhalt")
            Dim drwNew As DataRow = dasGrid.Tables(0).NewRow
            If dasGrid.Tables(0).Columns(0).ColumnName = "ID" Then
                drwNew(0) = 0
            End If
            dasGrid.Tables(0).Rows.InsertAt(drwNew, 0)
        Catch myException As OleDbException

            MessageBox.Show(myException.Message & "   SQL: " & strsql)
            frmMainForm.Close()
        End Try
        ' Copy returns a separate DataSet with the same structure and rows, including the inserted
        ' blank row.
        Return dasGrid.Copy
    End Function

End Module
