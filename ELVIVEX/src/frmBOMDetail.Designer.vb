<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBOMDetail
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkOptional = New System.Windows.Forms.CheckBox()
        Me.btnItem = New System.Windows.Forms.Button()
        Me.txtPos = New System.Windows.Forms.TextBox()
        Me.lblPos = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkOptional
        '
        Me.chkOptional.AutoSize = True
        Me.chkOptional.Location = New System.Drawing.Point(112, 90)
        Me.chkOptional.Name = "chkOptional"
        Me.chkOptional.Size = New System.Drawing.Size(65, 17)
        Me.chkOptional.TabIndex = 0
        Me.chkOptional.Text = "Optional"
        Me.chkOptional.UseVisualStyleBackColor = True
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(12, 12)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(200, 23)
        Me.btnItem.TabIndex = 3
        Me.btnItem.Text = "Item"
        '
        'txtPos
        '
        Me.txtPos.Location = New System.Drawing.Point(112, 40)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.Size = New System.Drawing.Size(100, 20)
        Me.txtPos.TabIndex = 27
        '
        'lblPos
        '
        Me.lblPos.AutoSize = True
        Me.lblPos.Location = New System.Drawing.Point(12, 40)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(25, 13)
        Me.lblPos.TabIndex = 28
        Me.lblPos.Text = "Pos"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(112, 66)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(100, 20)
        Me.txtQty.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Qty"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(192, 122)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 32
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(112, 122)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 31
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmBOMDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(291, 164)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPos)
        Me.Controls.Add(Me.lblPos)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.chkOptional)
        Me.Name = "frmBOMDetail"
        Me.Text = "BOM Detail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkOptional As System.Windows.Forms.CheckBox
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
End Class
