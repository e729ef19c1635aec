Imports ELVIVEX

''' <summary>
''' What the tests share: the program's own start on the test database, the closing of its modal boxes, and new SQL
''' with parameters through the program's OleDb (its types bear System.Data's names, so they are reached by name).
''' </summary>
Module TestKit
    ''' <summary>Opens the client as the program does (connection, date order, decimal separator, user check).</summary>
    Sub OpenDB()
        ' OleDbTests open g_conDB by themselves, without the start's decimal separator: the start runs again then.
        If basDataAccess.g_conDB Is Nothing OrElse String.IsNullOrEmpty(basGlobaleFunktionen.g_DezTrenn) Then basDataAccess.OpenDB(New frmMain With {.IsMdiContainer = True}, "ELVIVEX")
        If basDataAccess.llaReport Is Nothing Then basDataAccess.llaReport = New combit.ListLabel11.ListLabel
    End Sub

    ''' <summary>Runs a job; each modal box it shows is answered (closed when rslAntwort is None); returns their texts.</summary>
    Function strMeldungen(ByVal actAktion As Action, Optional ByVal rslAntwort As DialogResult = DialogResult.None) As String
        Dim lstTexte As New List(Of String)
        Dim lstSchonOffen As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim tmrZu As New Timer With {.Interval = 200}
        AddHandler tmrZu.Tick, Sub()
                                   For Each frmOffen As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If frmOffen.Modal And Not lstSchonOffen.Contains(frmOffen) Then
                                           ' Mono's message box keeps its text in msgbox_text.
                                           Dim fldText = frmOffen.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           lstTexte.Add(If(fldText Is Nothing, frmOffen.Text, fldText.GetValue(frmOffen)))
                                           If rslAntwort = DialogResult.None Then frmOffen.Close() Else frmOffen.DialogResult = rslAntwort
                                       End If
                                   Next
                               End Sub
        tmrZu.Start()
        Try
            actAktion()
        Finally
            tmrZu.Dispose()                                  ' a failing job leaves no timer closing later boxes
        End Try
        Return String.Join("|", lstTexte)
    End Function

    ''' <summary>Acts on the modal dialog of type T once it is up (ShowDialog runs the message loop); forms already open are left alone.</summary>
    Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Dim lstSchonOffen As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frm As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible And Not lstSchonOffen.Contains(f))
                                 If frm IsNot Nothing Then tmr.Stop() : act(frm)
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>The newest MDI child of type T that the job opened.</summary>
    Function Child(Of T As Form)(ByVal frmParent As Form) As T
        Return frmParent.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>The text the report stand-in kept for a layout.</summary>
    Function strBericht(ByVal strLayout As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reports", strLayout & ".txt"))
    End Function

    Function OleDbType(ByVal strName As String) As Type
        Return GetType(basDataAccess).Assembly.GetType("System.Data.OleDb." & strName)
    End Function

    Sub ExecuteMitParametern(ByVal strSQL As String, ByVal ParamArray objWerte() As Object)
        Dim cmd As Object = Activator.CreateInstance(OleDbType("OleDbCommand"), strSQL, basDataAccess.g_conDB)
        For Each objWert As Object In objWerte
            cmd.Parameters.Add("p", 0).Value = objWert
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Inserts a row with its values as parameters; returns the new row's ID.</summary>
    Function intEinfuegen(ByVal strTabelle As String, ByVal strSpalten As String, ByVal ParamArray objWerte() As Object) As Integer
        ExecuteMitParametern("insert into " & strTabelle & " (" & strSpalten & ") values (" & String.Join(",", objWerte.Select(Function(o) "?")) & ")", objWerte)
        Return CInt(basDataAccess.GetWert("SELECT IDENT_CURRENT('" & strTabelle & "')"))
    End Function
End Module
