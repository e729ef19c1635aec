<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjektMA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents cboPMAr As System.Windows.Forms.ComboBox
    Friend WithEvents txtStundensatz As System.Windows.Forms.TextBox
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboPMAr = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtStundensatz = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cboPMAr
        '
        Me.cboPMAr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPMAr.ItemHeight = 13
        Me.cboPMAr.Location = New System.Drawing.Point(120, 40)
        Me.cboPMAr.Name = "cboPMAr"
        Me.cboPMAr.Size = New System.Drawing.Size(248, 21)
        Me.cboPMAr.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(16, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 21)
        Me.Label15.TabIndex = 211
        Me.Label15.Text = "Project type"
        '
        'txtStundensatz
        '
        Me.txtStundensatz.Location = New System.Drawing.Point(120, 64)
        Me.txtStundensatz.MaxLength = 10
        Me.txtStundensatz.Name = "txtStundensatz"
        Me.txtStundensatz.Size = New System.Drawing.Size(248, 20)
        Me.txtStundensatz.TabIndex = 2
        Me.txtStundensatz.Text = ""
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(16, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 209
        Me.Label9.Text = "Hourly rate"
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 208
        Me.Label4.Text = "Collaborator"
        '
        'cboUser
        '
        Me.cboUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUser.ItemHeight = 13
        Me.cboUser.Location = New System.Drawing.Point(120, 16)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(248, 21)
        Me.cboUser.TabIndex = 0
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(208, 104)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 4
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(296, 104)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.TabIndex = 3
        Me.btnSpeichern.Text = "Save"
        '
        'frmProjektMA
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 149)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.cboPMAr)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtStundensatz)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Name = "frmProjektMA"
        Me.Text = "Project collaborator"
        Me.ResumeLayout(False)

    End Sub

End Class
