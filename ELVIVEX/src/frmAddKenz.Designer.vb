<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddKenz
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lstAdd As System.Windows.Forms.ListBox
    Friend WithEvents btnHinzu As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAddKenz))
        Me.lstAdd = New System.Windows.Forms.ListBox()
        Me.btnHinzu = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstAdd
        '
        Me.lstAdd.Location = New System.Drawing.Point(8, 8)
        Me.lstAdd.Name = "lstAdd"
        Me.lstAdd.Size = New System.Drawing.Size(208, 251)
        Me.lstAdd.TabIndex = 0
        '
        'btnHinzu
        '
        Me.btnHinzu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnHinzu.Location = New System.Drawing.Point(240, 184)
        Me.btnHinzu.Name = "btnHinzu"
        Me.btnHinzu.Size = New System.Drawing.Size(88, 23)
        Me.btnHinzu.TabIndex = 1
        Me.btnHinzu.Text = "Add"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(240, 216)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 2
        Me.btnAbbrechen.Text = "Close"
        '
        'frmAddKenz
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(336, 273)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnHinzu)
        Me.Controls.Add(Me.lstAdd)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAddKenz"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add item"
        Me.ResumeLayout(False)

    End Sub
End Class
