<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntrastatLand
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txt3Code As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.lblEingabe = New System.Windows.Forms.Label
        Me.txt2Code = New System.Windows.Forms.TextBox
        Me.lblSort = New System.Windows.Forms.Label
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.chkIntrJN = New System.Windows.Forms.CheckBox
        Me.txtLand = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt3Code = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(280, 150)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 12
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(176, 150)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 11
        Me.btnSpeichern.Text = "Save"
        '
        'lblEingabe
        '
        Me.lblEingabe.AutoSize = True
        Me.lblEingabe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEingabe.Location = New System.Drawing.Point(16, 64)
        Me.lblEingabe.Name = "lblEingabe"
        Me.lblEingabe.Size = New System.Drawing.Size(41, 13)
        Me.lblEingabe.TabIndex = 37
        Me.lblEingabe.Text = "2-Code"
        '
        'txt2Code
        '
        Me.txt2Code.Location = New System.Drawing.Point(144, 64)
        Me.txt2Code.MaxLength = 2
        Me.txt2Code.Name = "txt2Code"
        Me.txt2Code.Size = New System.Drawing.Size(224, 20)
        Me.txt2Code.TabIndex = 3
        '
        'lblSort
        '
        Me.lblSort.AutoSize = True
        Me.lblSort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSort.Location = New System.Drawing.Point(16, 16)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(67, 13)
        Me.lblSort.TabIndex = 41
        Me.lblSort.Text = "Country (EN)"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(144, 16)
        Me.txtCountry.MaxLength = 50
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(224, 20)
        Me.txtCountry.TabIndex = 1
        '
        'chkIntrJN
        '
        Me.chkIntrJN.Checked = True
        Me.chkIntrJN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIntrJN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkIntrJN.Location = New System.Drawing.Point(144, 120)
        Me.chkIntrJN.Name = "chkIntrJN"
        Me.chkIntrJN.Size = New System.Drawing.Size(88, 16)
        Me.chkIntrJN.TabIndex = 5
        Me.chkIntrJN.Text = "on Intrastat"
        '
        'txtLand
        '
        Me.txtLand.Location = New System.Drawing.Point(144, 40)
        Me.txtLand.MaxLength = 50
        Me.txtLand.Name = "txtLand"
        Me.txtLand.Size = New System.Drawing.Size(224, 20)
        Me.txtLand.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(16, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Country (DE)"
        '
        'txt3Code
        '
        Me.txt3Code.Location = New System.Drawing.Point(144, 90)
        Me.txt3Code.MaxLength = 3
        Me.txt3Code.Name = "txt3Code"
        Me.txt3Code.Size = New System.Drawing.Size(224, 20)
        Me.txt3Code.TabIndex = 56
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "3-Code"
        '
        'frmIntrastatLand
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(407, 196)
        Me.Controls.Add(Me.txt3Code)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtLand)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkIntrJN)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.txt2Code)
        Me.Controls.Add(Me.lblSort)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.lblEingabe)
        Me.Name = "frmIntrastatLand"
        Me.Text = "Intrastat Country"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents lblEingabe As System.Windows.Forms.Label
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents txt2Code As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtLand As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkIntrJN As System.Windows.Forms.CheckBox
End Class
