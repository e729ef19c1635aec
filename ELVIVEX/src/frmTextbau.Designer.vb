<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextbau
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblGShort As System.Windows.Forms.Label
    Friend WithEvents lblBaustein As System.Windows.Forms.Label
    Friend WithEvents txtGShort As System.Windows.Forms.TextBox
    Friend WithEvents txtBaustein As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblGShort = New System.Windows.Forms.Label
        Me.lblBaustein = New System.Windows.Forms.Label
        Me.txtGShort = New System.Windows.Forms.TextBox
        Me.txtBaustein = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblGShort
        '
        Me.lblGShort.Location = New System.Drawing.Point(8, 16)
        Me.lblGShort.Name = "lblGShort"
        Me.lblGShort.TabIndex = 10
        Me.lblGShort.Text = "Name"
        '
        'lblBaustein
        '
        Me.lblBaustein.Location = New System.Drawing.Point(8, 40)
        Me.lblBaustein.Name = "lblBaustein"
        Me.lblBaustein.TabIndex = 12
        Me.lblBaustein.Text = "Text"
        '
        'txtGShort
        '
        Me.txtGShort.Location = New System.Drawing.Point(112, 16)
        Me.txtGShort.MaxLength = 100
        Me.txtGShort.Name = "txtGShort"
        Me.txtGShort.Size = New System.Drawing.Size(420, 20)
        Me.txtGShort.TabIndex = 11
        Me.txtGShort.Text = ""
        '
        'txtBaustein
        '
        Me.txtBaustein.Location = New System.Drawing.Point(112, 40)
        Me.txtBaustein.Multiline = True
        Me.txtBaustein.Name = "txtBaustein"
        Me.txtBaustein.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBaustein.Size = New System.Drawing.Size(420, 240)
        Me.txtBaustein.TabIndex = 13
        Me.txtBaustein.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(448, 304)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 101
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(368, 304)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 102
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmTextbau
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 334)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblGShort)
        Me.Controls.Add(Me.txtGShort)
        Me.Controls.Add(Me.lblBaustein)
        Me.Controls.Add(Me.txtBaustein)
        Me.Name = "frmTextbau"
        Me.Text = "Text elements"
        Me.ResumeLayout(False)

    End Sub

End Class
