<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBWartung
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.lblWartung = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblWartung.Location = New System.Drawing.Point(12, 12)
        Me.lblWartung.Name = "lblWartung"
        Me.lblWartung.Size = New System.Drawing.Size(360, 60)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(297, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "OK"
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(384, 115)
        Me.Controls.Add(Me.lblWartung)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDBWartung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Database maintenance"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lblWartung As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
