Imports ELVIVEX

Public Class MenuTests
    <Fact>
    Public Sub EveryMenuEntry_OpensItsFormWithoutAnError()
        Dim lstErrors As New List(Of String)
        ' The timer ticks on the UI thread while DoEvents runs and closes every modal form it
        ' finds, so a dialog opened by a menu click cannot stop the loop; message boxes are also
        ' recorded as errors, together with the texts of their controls.
        Dim tmrBoxes As New Timer With {.Interval = 200}
        AddHandler tmrBoxes.Tick, Sub()
                                      For Each frmBox As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If frmBox.Modal Then
                                              If frmBox.GetType.Name = "MessageBoxForm" Then lstErrors.Add(frmBox.GetType.Name & ": " & String.Join(" ", frmBox.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                              frmBox.Close()
                                          End If
                                      Next
                                  End Sub
        tmrBoxes.Start()
        ' Exceptions thrown inside event handlers while DoEvents runs arrive here rather than at
        ' PerformClick.
        AddHandler Application.ThreadException, Sub(o, ev) lstErrors.Add("ThreadException: " & ev.Exception.ToString())
        Dim frm As New frmMain()
        frm.Show()
        Application.DoEvents()
        For Each mnuTop As ToolStripMenuItem In frm.MenuStrip1.Items.OfType(Of ToolStripMenuItem).ToList()
            For Each mnuItem As ToolStripMenuItem In mnuTop.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(m) m.Name.StartsWith("mnu")).ToList()
                If mnuItem Is frm.mnuBeenden OrElse mnuItem Is frm.mnuImportExcel Then Continue For
                Dim intBefore As Integer = frm.MdiChildren.Length
                Try
                    mnuItem.PerformClick()
                Catch ex As Exception
                    ' Only the first stack line that names an ELVIVEX form is kept, to point at
                    ' the form whose code threw; if there is none, FirstOrDefault gives Nothing
                    ' and nothing is added.
                    lstErrors.Add(mnuItem.Text & ": " & ex.GetType.Name & " " & ex.Message & " " & ex.StackTrace.Split(CChar(vbLf)).FirstOrDefault(Function(l) l.Contains("ELVIVEX.frm")))
                End Try
                Application.DoEvents()
                ' A click fails when the number of MDI children did not grow. The three named
                ' entries are exempt: with 2 children before and after, mnuAbout passes, while any
                ' other entry logs "no form 2".
                If frm.MdiChildren.Length = intBefore AndAlso Not {"mnuArbeitsplatz", "mnuParameter", "mnuAbout"}.Contains(mnuItem.Name) Then lstErrors.Add(mnuItem.Text & ": no form " & frm.MdiChildren.Length)
            Next
        Next
        tmrBoxes.Stop()
        frm.Dispose()
        ' Comparing the joined list with an empty string makes a failure show every collected
        ' error at once.
        Assert.Equal("", String.Join(vbLf, lstErrors))
    End Sub
End Class
