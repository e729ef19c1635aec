<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoiceCreditType
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optNormal As System.Windows.Forms.RadioButton
    Friend WithEvents optInstalment As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAbschlag As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optNormal = New System.Windows.Forms.RadioButton()
        Me.optInstalment = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAbschlag = New System.Windows.Forms.TextBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'optNormal
        '
        Me.optNormal.Checked = True
        Me.optNormal.Location = New System.Drawing.Point(16, 16)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(240, 20)
        Me.optNormal.TabIndex = 0
        Me.optNormal.Text = "Normal invoice / credit"
        '
        'optInstalment
        '
        Me.optInstalment.Location = New System.Drawing.Point(16, 40)
        Me.optInstalment.Name = "optInstalment"
        Me.optInstalment.Size = New System.Drawing.Size(240, 20)
        Me.optInstalment.TabIndex = 1
        Me.optInstalment.Text = "Instalment invoice"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Share of the price in %"
        '
        'txtAbschlag
        '
        Me.txtAbschlag.Enabled = False
        Me.txtAbschlag.Location = New System.Drawing.Point(160, 70)
        Me.txtAbschlag.Name = "txtAbschlag"
        Me.txtAbschlag.Size = New System.Drawing.Size(56, 20)
        Me.txtAbschlag.TabIndex = 3
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(168, 112)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 4
        Me.btnSpeichern.Text = "OK"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(80, 112)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(80, 23)
        Me.btnAbbrechen.TabIndex = 5
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmInvoiceCreditType
        '
        Me.AcceptButton = Me.btnSpeichern
        Me.CancelButton = Me.btnAbbrechen
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(264, 150)
        Me.Controls.Add(Me.optNormal)
        Me.Controls.Add(Me.optInstalment)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAbschlag)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmInvoiceCreditType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Invoice type"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
