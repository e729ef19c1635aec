''' <summary>
''' Parameter form that loads and saves settings through basDataAccess. On load it fills the
''' warehouse and two vendor dropdowns, then lets FillParameterForm set the fields, then applies the
''' user's rights. Six file buttons share the dlgOpen dialog to write a chosen path into their own
''' text box, and one button uses dlgBrowse for a folder. Cancel closes the form without saving.
''' </summary>
Public Class frmParameter

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' Saving passes the whole form and leaves it open.
        basDataAccess.SaveParameterForm(Me)
    End Sub

    Private Sub frmParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before FillParameterForm so the dropdown lists already exist when the stored values
        ' are put into the fields.
        FillCbos()
        basDataAccess.FillParameterForm(Me)
        SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()

        ' Only the save button is disabled without the "ParaRW" right, so the other fields still
        ' take input.
        If basDataAccess.blnGetRecht("ParaRW") = False Then
            btnSpeichern.Enabled = False
        End If

    End Sub

    Sub FillCbos()
        ' Display and value are both the warehouse code. The description only shows as a second
        ' column that is 170 wide.
        cboWrhs.DataSource = basDataAccess.GetDataSetC("SELECT  [Warehouse], [Description] FROM T_Warehouse order by Warehouse").Tables(0)
        cboWrhs.DisplayMember = "Warehouse"
        cboWrhs.ValueMember = "Warehouse"
        cboWrhs.ColumnWidthCol.Add(0, 80)
        cboWrhs.ColumnWidthCol.Add(1, 170)

        cboSVen.DataSource = basDataAccess.GetDataSet("Select Vendor_n,Contact from T_Vendor order by 1").Tables(0)
        cboSVen.DisplayMember = "Vendor_n"
        cboSVen.ValueMember = "Vendor_n"
        cboSVen.ColumnWidthCol.Add(0, 80)
        cboSVen.ColumnWidthCol.Add(1, 170)

        ' Each vendor box gets its own table from a separate query, so moving in one list does not
        ' change the other.
        cboRVen.DataSource = basDataAccess.GetDataSet("Select Vendor_n,Contact from T_Vendor order by 1").Tables(0)
        cboRVen.DisplayMember = "Vendor_n"
        cboRVen.ValueMember = "Vendor_n"
        cboRVen.ColumnWidthCol.Add(0, 80)
        cboRVen.ColumnWidthCol.Add(1, 170)
    End Sub


    Private Sub btnOpenDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialog.Click
        ' Cancelling keeps the old path.
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtWAng.Text = dlgOpen.FileName
        End If

    End Sub

    Private Sub btnOpenDialogSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialogSer.Click
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtWSer.Text = dlgOpen.FileName
        End If

    End Sub

    Private Sub btnOpenDialogRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialogRec.Click
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtWRec.Text = dlgOpen.FileName
        End If

    End Sub

    Private Sub btnOpenDialogSetP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialogSetP.Click
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSetP.Text = dlgOpen.FileName
        End If

    End Sub

    Private Sub btnWSQp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWSQp.Click
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtWSQp.Text = dlgOpen.FileName
        End If
    End Sub

    Private Sub btnWSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWSQL.Click
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtWSQL.Text = dlgOpen.FileName
        End If
    End Sub
    Private Sub btnFakX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFakX.Click
        ' Returns a folder path, not a file name.
        If dlgBrowse.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFakX.Text = dlgBrowse.SelectedPath
        End If
    End Sub
End Class
