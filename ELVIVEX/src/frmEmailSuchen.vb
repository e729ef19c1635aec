''' <summary>
''' Searches active addresses whose name contains the typed text and lists them in grdKunde, where a
''' button or double-click closes the dialog with OK and leaves the current row in the grid.
''' Pressing Enter in the text box runs the same search, and closing with OK needs at least one
''' visible row.
''' </summary>
Public Class frmEmailSuchen
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form-Designer generierter Code "

    Public Sub New()
        MyBase.New()

        'Der Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub


#End Region

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim strSQL As String

        strSQL = "Select T_Adresse.ID,T_Adresse.Name,T_Adresse.EMail,T_Adresse.Ort,T_Adresse.EMail,Vorname,Land from T_Adresse "
        ' Doubling single quotes keeps the typed text inside the SQL literal, so O'Neil becomes
        ' O''Neil; empty text matches every active name.
        strSQL = strSQL & "where inaktiv =0 and Name like '%" & Replace(txtKunde.Text, "'", "''") & "%' order by Name"
        basDataAccess.FillGrid(strSQL, grdKunde)

        ' A width of 0 hides a column, leaving only Name, Ort and the second EMail visible; this
        ' assumes FillGrid built TableStyles(0) with the seven columns in select order.
        grdKunde.TableStyles(0).GridColumnStyles(0).Width = 0
        grdKunde.TableStyles(0).GridColumnStyles(1).Width = 150
        grdKunde.TableStyles(0).GridColumnStyles(2).Width = 0
        grdKunde.TableStyles(0).GridColumnStyles(3).Width = 145
        grdKunde.TableStyles(0).GridColumnStyles(4).Width = 150
        grdKunde.TableStyles(0).GridColumnStyles(5).Width = 0
        grdKunde.TableStyles(0).GridColumnStyles(6).Width = 0


    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' With no visible rows the click is ignored and the dialog stays open.
        If grdKunde.VisibleRowCount > 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub grdKunde_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdKunde.DoubleClick
        If grdKunde.VisibleRowCount > 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub grdKunde_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdKunde.Paint
        If grdKunde.VisibleRowCount > 0 Then
            ' Each repaint reselects the current row so its highlight stays visible.
            grdKunde.Select(grdKunde.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub txtKunde_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKunde.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub
End Class
