''' <summary>
''' Lists time bookings from T_ProjektStunden for a date range, optionally for one user, in a grid
''' with the total hours beneath it. GetSQL builds one UNION ALL query with a branch for each
''' booking type (SO, Tel, Other, Sales), and each branch joins the lookup tables that type points
''' to. LoadGrid runs that query, sets the column widths and sums the Time column of the same query.
''' The Load handler fills the user list, preselects the current user and week, applies rights and
''' then loads. Edit and New open frmStundenProjekt with a reference back to this form, while Copy
''' and Delete change the table directly and reload; all row actions take the ID from hidden column
''' 0.
''' </summary>
Public Class frmTimeSuchen
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    
#End Region
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing the selection empties cboUser.Text, so GetSQL drops the user condition and the
        ' reload shows every user's bookings in the range.
        cboUser.SelectedIndex = -1
        LoadGrid()
    End Sub
    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If
        ' GetSQL reads the date boxes and the combo on each call, so this text matches the current
        ' filter.
        Dim strSQL As String = GetSQL()
        ' The ordering is appended here rather than in GetSQL, so the plain query text can also be
        ' wrapped as a derived table for the total below.
        basDataAccess.FillGrid(strSQL & " order by Tag , von", grdListe)
        ' Width 0 hides the ID column but keeps it readable through grdListe.Item(row, 0). The
        ' following widths follow the column order in GetSQL: Type, SO/Ref, Machine, Comp,
        ' Description, Activity, Time Type, Date, From, To and Time.
        grdListe.TableStyles(0).GridColumnStyles.Item(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles.Item(1).Width = 40
        grdListe.TableStyles(0).GridColumnStyles.Item(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles.Item(3).Width = 80
        grdListe.TableStyles(0).GridColumnStyles.Item(4).Width = 70
        grdListe.TableStyles(0).GridColumnStyles.Item(5).Width = 170
        grdListe.TableStyles(0).GridColumnStyles.Item(6).Width = 40
        grdListe.TableStyles(0).GridColumnStyles.Item(7).Width = 70
        grdListe.TableStyles(0).GridColumnStyles.Item(8).Width = 70
        grdListe.TableStyles(0).GridColumnStyles.Item(9).Width = 40
        grdListe.TableStyles(0).GridColumnStyles.Item(10).Width = 40
        grdListe.TableStyles(0).GridColumnStyles.Item(11).Width = 40
        ' The union is wrapped as the derived table Liste. Its columns take their names from the
        ' first branch, so Time sums Stunden across all four booking types.
        Me.txtSumme.Text = basDataAccess.GetWert("Select sum(Liste.Time) from (" & strSQL & ") Liste")

    End Sub
    Public Function GetSQL() As String
        Dim strSQL As String
        ' Every branch must return the same twelve columns in the same order, and a branch without
        ' a value supplies '' in its place. Each branch repeats the date range and the optional
        ' user condition, which ends in a space so the next "union all" stays separated.
        strSQL = "Select T_ProjektStunden.ID,Type,T_Order.Order_n as [SO/Ref],T_Machine.Machine_n as Machine,T_part.Part_n as Comp, "
        strSQL = strSQL & "Beschreibung as Description,T_ProjektStunden.Activity,T_MasterData.GLong as [Time Type], "
        strSQL = strSQL & "Tag as Date,von as [From], bis as [To],Stunden as Time "
        strSQL = strSQL & "from T_ProjektStunden  "
        ' For SO rows, Proj_ID points to T_Order. The machine is reached through the order, and
        ' the component through the work order line in WOrd_ID.
        strSQL = strSQL & "left join T_Order on  T_ProjektStunden.Proj_ID=T_Order.ID "
        strSQL = strSQL & "Left Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) "
        strSQL = strSQL & "left join T_Machine on T_Order.Mach_ID=T_Machine.ID "
        strSQL = strSQL & "left join T_Order_Det_Work on T_ProjektStunden.WOrd_ID=T_Order_Det_Work.ID "
        strSQL = strSQL & "left join T_part on T_Order_Det_Work.Part_ID=T_Part.ID "
        strSQL = strSQL & "where Type='SO' and Tag>=" & TxtToDB(txtFrom.Text) & " and Tag<=" & TxtToDB(txtTo.Text)
        ' An empty combo text means no user filter. Otherwise the selected T_User ID is
        ' concatenated into the query as a number.
        If Not cboUser.Text = "" Then
            strSQL = strSQL & "and T_ProjektStunden.User_ID=" & cboUser.SelectedValue & " "
        End If
        strSQL = strSQL & "union all Select T_ProjektStunden.ID,Type,'' as [SO/Ref],T_Machine.Machine_n as Machine,T_part.Part_n, "
        strSQL = strSQL & "Beschreibung as Description,T_ProjektStunden.Activity,'', "
        strSQL = strSQL & "Tag as Date,von , bis ,Stunden "
        strSQL = strSQL & "from T_ProjektStunden  "
        ' For Tel rows, Proj_ID points directly to T_Machine, and the component comes through the
        ' system configuration in SysC_ID.
        strSQL = strSQL & "left join T_Machine on T_ProjektStunden.Proj_ID=T_Machine.ID "
        strSQL = strSQL & "left join T_Machine_SystemConf on T_ProjektStunden.SysC_ID=T_Machine_SystemConf.ID "
        strSQL = strSQL & "left join T_part on T_Machine_SystemConf.Part_ID=T_Part.ID "
        strSQL = strSQL & "where Type='Tel' and Tag>=" & TxtToDB(txtFrom.Text) & " and Tag<=" & TxtToDB(txtTo.Text)
        If Not cboUser.Text = "" Then
            strSQL = strSQL & "and T_ProjektStunden.User_ID=" & cboUser.SelectedValue & " "
        End If
        strSQL = strSQL & "union all Select T_ProjektStunden.ID,Type,T_MasterData.GLong as [SO/Ref],'' Machine,'', "
        strSQL = strSQL & "Beschreibung as Description,T_ProjektStunden.Activity,'', "
        strSQL = strSQL & "Tag as Date,von as [From], bis as [To],Stunden as Time "
        strSQL = strSQL & "from T_ProjektStunden  "
        ' For Other rows, Proj_ID points to a T_MasterData entry whose GLong text is shown as
        ' SO/Ref, and these rows have no time type.
        strSQL = strSQL & "Left Join T_MasterData on (T_ProjektStunden.Proj_ID = T_MasterData.ID) "
        strSQL = strSQL & "where Type='Other' and Tag>=" & TxtToDB(txtFrom.Text) & " and Tag<=" & TxtToDB(txtTo.Text)
        If Not cboUser.Text = "" Then

            strSQL = strSQL & "and T_ProjektStunden.User_ID=" & cboUser.SelectedValue & " "
        End If
        strSQL = strSQL & "union all Select T_ProjektStunden.ID,Type,T_Projekt.Projekt as [SO/Ref],'' Machine,'', "
        strSQL = strSQL & "T_ProjektStunden.Beschreibung as Description,T_ProjektStunden.Activity,T_MasterData.GLong, "
        strSQL = strSQL & "Tag as Date,von as [From], bis as [To],T_ProjektStunden.Stunden as Time "
        strSQL = strSQL & "from T_ProjektStunden  "
        ' For Sales rows, Proj_ID points to T_Projekt, and Typ_ID supplies the time type as in the
        ' SO branch.
        strSQL = strSQL & "Left Join T_Projekt on (T_ProjektStunden.Proj_ID = T_Projekt.ID) "
        strSQL = strSQL & "Left Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) "
        strSQL = strSQL & "where Type='Sales' and Tag>=" & TxtToDB(txtFrom.Text) & " and Tag<=" & TxtToDB(txtTo.Text)
        If Not cboUser.Text = "" Then
            strSQL = strSQL & "and T_ProjektStunden.User_ID=" & cboUser.SelectedValue & " "
        End If

        Return strSQL
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Each repaint reselects the current row so it stays highlighted. The check skips this
        ' when the grid has no visible rows.
        If grdListe.VisibleRowCount > 0 Then grdListe.Select(grdListe.CurrentCell.RowNumber)
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frm As New frmStundenProjekt
        ' CurrentRowIndex is -1 when no row is current, which leads to the beep. frmListe hands
        ' this form to the editor so it can reach back to the list.
        If grdListe.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frm.frmListe = Me
            frm.Show()
        Else : Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick

        ' PerformClick only raises Click on an enabled button, so double-clicking opens nothing
        ' when rights have disabled Edit.
        btnBearbeiten.PerformClick()

    End Sub
    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Dou you really want to delete the entry? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            basDataAccess.ExecuteSQL("delete from T_ProjektStunden where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If

    End Sub


    Private Sub frmTimeSuchen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Only active users (Inaktiv=0) are offered, with UserLong shown and the ID kept as the
        ' value used in GetSQL.
        cboUser.DataSource = basDataAccess.GetDataSetC("Select T_User.ID,T_User.UserLong from T_User where Inaktiv=0").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"
        ' Preselecting the logged-in user makes the first load show only that user's bookings.
        cboUser.SelectedValue = basGlobaleFunktionen.intGetUserID()
        ' DayOfWeek runs from Sunday=0 to Saturday=6. On a Wednesday (3), From is today minus 2
        ' (Monday) and To is today plus 4 (Sunday). On a Sunday (0), the range is tomorrow through
        ' the following Sunday.
        txtFrom.Text = Format(Now().AddDays(1 - Now().DayOfWeek), "d")
        txtTo.Text = Format(Now().AddDays(7 - Now().DayOfWeek), "d")
        ' Rights are applied before the first load. Without SOrderRW, New, Delete, Clear, Search,
        ' Edit and Copy are disabled, while Close stays enabled.
        SetBenutzerrechte()
        LoadGrid()
    End Sub
    Private Sub SetBenutzerrechte()
        Dim blnRead As Boolean
        Dim blnWrite As Boolean
        blnRead = basDataAccess.blnGetRecht("SOrderR")
        blnWrite = basDataAccess.blnGetRecht("SOrderRW")
        If Not blnWrite = True Then
            btnNew.Enabled = False
            btnDelete.Enabled = False
            btnClear.Enabled = False
            btnSuchen.Enabled = False
            btnBearbeiten.Enabled = False
            btnCopy.Enabled = False
        End If
    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Unlike Edit, no intID is set, and the editor opens without a row selected in the grid.
        Dim frm As New frmStundenProjekt
        frm.MdiParent = Me.MdiParent
        frm.frmListe = Me
        frm.Show()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If grdListe.CurrentRowIndex >= 0 Then
            ' Answering No leaves the row untouched. After the delete, the reload refreshes both
            ' the grid and the total.
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            basDataAccess.ExecuteSQL("Delete from T_ProjektStunden where ID = " & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If

    End Sub
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' The row must be selected and carry an ID above 0.
        If grdListe.CurrentRowIndex >= 0 AndAlso grdListe.Item(grdListe.CurrentRowIndex, 0) > 0 Then

            ' The date is read from the stored row rather than the grid text, so the date format
            ' shown has no effect on the copy.
            Dim dr As DataRow = basDataAccess.GetDataSet("Select Tag from T_ProjektStunden where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0)).Tables(0).Rows(0)
            ' INSERT ... SELECT copies every listed column of the selected booking, lets the table
            ' assign a new ID, and replaces Tag with the original date advanced by
            ' AddWorkDays(date, 1).
            basDataAccess.ExecuteSQL("INSERT INTO [T_ProjektStunden]([Type] ,[User_ID] ,[Proj_ID] ,[WOrd_ID] ,[SysC_ID] ,[Activity] ,[Tag],[Beschreibung],[Von] ,[Bis] ,[Stunden] ,[Booked] ,[Typ_ID])Select [Type] ,[User_ID] ,[Proj_ID] ,[WOrd_ID] ,[SysC_ID] ,[Activity] ," & TxtToDB(AddWorkDays(CDate(dr("Tag")), 1)) & ",[Beschreibung],[Von] ,[Bis] ,[Stunden] ,[Booked] ,[Typ_ID] from T_ProjektStunden where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If

    End Sub
End Class
