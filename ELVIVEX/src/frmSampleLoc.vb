''' <summary>
''' Lists the active SaLo master-data entries in a combo box and closes with OK on save. Cancel
''' closes without a result. Once the form has been shown, choosing the scrapped or returned
''' location fills that empty date box with today.
''' </summary>
Public Class frmSampleLoc
    ''' <summary>
    ''' Stays False until Shown, so selection changes raised while Load binds the combo do not fill
    ''' any dates.
    ''' </summary>
    Private blnLoaded As Boolean = False
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmSampleLoc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only rows with Aktiv = 1 whose type has PrgType SaLo are listed, sorted by the second
        ' column, GLong.
        cboLoca.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SaLo' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboLoca.DisplayMember = "GLong"
        cboLoca.ValueMember = "ID"
    End Sub

    Private Sub frmSampleLoc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        blnLoaded = True
    End Sub

    Private Sub cboLoca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLoca.SelectedIndexChanged
        If blnLoaded = True Then
            ' Existing dates are kept, and Today is written to the box using the default
            ' date-to-text conversion.
            If cboLoca.Text = "Scrapped" And txtScrap_d.Text = "" Then txtScrap_d.Text = Today
            If cboLoca.Text = "Returned to Customer" And txtReturn_d.Text = "" Then txtReturn_d.Text = Today
        End If
    End Sub
End Class
