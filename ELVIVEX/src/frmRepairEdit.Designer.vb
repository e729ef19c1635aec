Partial Class frmRepairEdit
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPrice = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.txtProblem = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(0, 56)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(56, 16)
        Me.lblPrice.TabIndex = 12
        Me.lblPrice.Text = "Problem"
        '
        'lblQty
        '
        Me.lblQty.Location = New System.Drawing.Point(0, 32)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(56, 24)
        Me.lblQty.TabIndex = 14
        Me.lblQty.Text = "Part_n"
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(64, 32)
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.ReadOnly = True
        Me.txtPart_n.Size = New System.Drawing.Size(144, 20)
        Me.txtPart_n.TabIndex = 2
        Me.txtPart_n.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(480, 144)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 9
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(400, 144)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 8
        Me.btnAbbrechen.Text = "Cancel"
        '
        'txtProblem
        '
        Me.txtProblem.Location = New System.Drawing.Point(64, 56)
        Me.txtProblem.Multiline = True
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProblem.Size = New System.Drawing.Size(496, 80)
        Me.txtProblem.TabIndex = 29
        Me.txtProblem.Text = ""
        '
        'frmRepairEdit
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(568, 182)
        Me.Controls.Add(Me.txtProblem)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.lblQty)
        Me.Name = "frmRepairEdit"
        Me.Text = "Repair "
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
