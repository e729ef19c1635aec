<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArbeitsplatz
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Amtsholung"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(144, 24)
        Me.txtTel.MaxLength = 10
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(128, 20)
        Me.txtTel.TabIndex = 3
        Me.txtTel.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(56, 72)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.TabIndex = 5
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(160, 72)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 6
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmArbeitsplatz
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(344, 125)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTel)
        Me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Name = "frmArbeitsplatz"
        Me.Text = "Workspace parameter"
        Me.ResumeLayout(False)

    End Sub

End Class
