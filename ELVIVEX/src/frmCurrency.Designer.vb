<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCurrency
#Region "Vom Windows Form-Designer generierter Code "
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

#End Region
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.lblExRate = New System.Windows.Forms.Label
        Me.txtCurrency = New System.Windows.Forms.TextBox
        Me.txtExRate = New System.Windows.Forms.TextBox
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(8, 24)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.TabIndex = 4
        Me.lblCurrency.Text = "Currency"
        '
        'lblExRate
        '
        Me.lblExRate.Location = New System.Drawing.Point(8, 48)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.TabIndex = 6
        Me.lblExRate.Text = "ExRate"
        '
        'txtCurrency
        '
        Me.txtCurrency.Location = New System.Drawing.Point(112, 24)
        Me.txtCurrency.MaxLength = 4
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.TabIndex = 5
        Me.txtCurrency.Text = ""
        '
        'txtExRate
        '
        Me.txtExRate.Location = New System.Drawing.Point(112, 48)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(228, 20)
        Me.txtExRate.TabIndex = 7
        Me.txtExRate.Text = ""
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(152, 88)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 13
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(248, 88)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 12
        Me.btnSpeichern.Text = "Save"
        '
        'frmCurrency
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 134)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.txtCurrency)
        Me.Controls.Add(Me.lblExRate)
        Me.Controls.Add(Me.txtExRate)
        Me.Name = "frmCurrency"
        Me.Text = "Currency"
        Me.ResumeLayout(False)

    End Sub

End Class
