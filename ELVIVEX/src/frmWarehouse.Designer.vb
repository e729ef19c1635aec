<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWarehouse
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

    Friend WithEvents lblWarehouse As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtWarehouse As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnSite As System.Windows.Forms.Button
    Friend WithEvents txtAdre As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWarehouse = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtWarehouse = New System.Windows.Forms.TextBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.btnSite = New System.Windows.Forms.Button
        Me.txtAdre = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(8, 8)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.TabIndex = 6
        Me.lblWarehouse.Text = "Warehouse"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(8, 32)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.TabIndex = 8
        Me.lblDescription.Text = "Description"
        '
        'txtWarehouse
        '
        Me.txtWarehouse.Location = New System.Drawing.Point(112, 8)
        Me.txtWarehouse.MaxLength = 50
        Me.txtWarehouse.Name = "txtWarehouse"
        Me.txtWarehouse.TabIndex = 1
        Me.txtWarehouse.Text = ""
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(112, 32)
        Me.txtDescription.MaxLength = 200
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(192, 20)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.Text = ""
        '
        'btnSite
        '
        Me.btnSite.Location = New System.Drawing.Point(8, 56)
        Me.btnSite.Name = "btnSite"
        Me.btnSite.Size = New System.Drawing.Size(88, 24)
        Me.btnSite.TabIndex = 3
        Me.btnSite.Text = "Adress"
        '
        'txtAdre
        '
        Me.txtAdre.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtAdre.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtAdre.Location = New System.Drawing.Point(112, 56)
        Me.txtAdre.Multiline = True
        Me.txtAdre.Name = "txtAdre"
        Me.txtAdre.ReadOnly = True
        Me.txtAdre.Size = New System.Drawing.Size(192, 96)
        Me.txtAdre.TabIndex = 4
        Me.txtAdre.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(224, 160)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 6
        Me.btnSpeichern.Text = "Save"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(112, 160)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(80, 23)
        Me.btnSchliessen.TabIndex = 5
        Me.btnSchliessen.Text = "Cancel"
        '
        'frmWarehouse
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(344, 221)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnSite)
        Me.Controls.Add(Me.txtAdre)
        Me.Controls.Add(Me.txtWarehouse)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblWarehouse)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "frmWarehouse"
        Me.Text = "Warehouse"
        Me.ResumeLayout(False)

    End Sub

End Class
