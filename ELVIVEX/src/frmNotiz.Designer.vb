<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotiz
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDatum_d As System.Windows.Forms.TextBox
    Friend WithEvents cboUser As BriteVan.clsComboBox
    Friend WithEvents txtWiedervorlage_d As System.Windows.Forms.TextBox
    Friend WithEvents chkErledigt As System.Windows.Forms.CheckBox
    Friend WithEvents txtNotiz As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDatum_d = New System.Windows.Forms.TextBox()
        Me.cboUser = New BriteVan.clsComboBox()
        Me.txtWiedervorlage_d = New System.Windows.Forms.TextBox()
        Me.chkErledigt = New System.Windows.Forms.CheckBox()
        Me.txtNotiz = New System.Windows.Forms.TextBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.Text = "Date"
        '
        'txtDatum_d
        '
        Me.txtDatum_d.Enabled = False
        Me.txtDatum_d.Location = New System.Drawing.Point(104, 14)
        Me.txtDatum_d.Name = "txtDatum_d"
        Me.txtDatum_d.Size = New System.Drawing.Size(88, 20)
        Me.txtDatum_d.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.Text = "For"
        '
        'cboUser
        '
        Me.cboUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUser.Location = New System.Drawing.Point(104, 38)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(200, 21)
        Me.cboUser.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.Text = "Reminder"
        '
        'txtWiedervorlage_d
        '
        Me.txtWiedervorlage_d.Location = New System.Drawing.Point(104, 64)
        Me.txtWiedervorlage_d.Name = "txtWiedervorlage_d"
        Me.txtWiedervorlage_d.Size = New System.Drawing.Size(88, 20)
        Me.txtWiedervorlage_d.TabIndex = 1
        '
        'chkErledigt
        '
        Me.chkErledigt.Location = New System.Drawing.Point(216, 64)
        Me.chkErledigt.Name = "chkErledigt"
        Me.chkErledigt.Size = New System.Drawing.Size(88, 20)
        Me.chkErledigt.TabIndex = 2
        Me.chkErledigt.Text = "Done"
        '
        'txtNotiz
        '
        Me.txtNotiz.Location = New System.Drawing.Point(16, 96)
        Me.txtNotiz.Multiline = True
        Me.txtNotiz.Name = "txtNotiz"
        Me.txtNotiz.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotiz.Size = New System.Drawing.Size(440, 176)
        Me.txtNotiz.TabIndex = 3
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(288, 288)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(80, 23)
        Me.btnAbbrechen.TabIndex = 5
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(376, 288)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 4
        Me.btnSpeichern.Text = "Save"
        '
        'frmNotiz
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 326)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDatum_d)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtWiedervorlage_d)
        Me.Controls.Add(Me.chkErledigt)
        Me.Controls.Add(Me.txtNotiz)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Name = "frmNotiz"
        Me.Text = "Note"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
