<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStammEingabe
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

    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents lblEingabe As System.Windows.Forms.Label
    Friend WithEvents txtEingabe As System.Windows.Forms.TextBox
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents txtSort As System.Windows.Forms.TextBox
    Friend WithEvents chkAktiv As System.Windows.Forms.CheckBox
    Friend WithEvents lblGshort As System.Windows.Forms.Label
    Friend WithEvents txtGshort As System.Windows.Forms.TextBox
    Friend WithEvents txtZusatz As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.lblEingabe = New System.Windows.Forms.Label
        Me.txtEingabe = New System.Windows.Forms.TextBox
        Me.lblSort = New System.Windows.Forms.Label
        Me.txtSort = New System.Windows.Forms.TextBox
        Me.chkAktiv = New System.Windows.Forms.CheckBox
        Me.lblGshort = New System.Windows.Forms.Label
        Me.txtGshort = New System.Windows.Forms.TextBox
        Me.txtZusatz = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(280, 132)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(88, 23)
        Me.btnAbbrechen.TabIndex = 3
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(176, 132)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(88, 23)
        Me.btnSpeichern.TabIndex = 2
        Me.btnSpeichern.Text = "Save"
        '
        'lblEingabe
        '
        Me.lblEingabe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEingabe.Location = New System.Drawing.Point(16, 72)
        Me.lblEingabe.Name = "lblEingabe"
        Me.lblEingabe.Size = New System.Drawing.Size(128, 23)
        Me.lblEingabe.TabIndex = 37
        Me.lblEingabe.Text = "Description"
        '
        'txtEingabe
        '
        Me.txtEingabe.Location = New System.Drawing.Point(144, 72)
        Me.txtEingabe.Name = "txtEingabe"
        Me.txtEingabe.Size = New System.Drawing.Size(224, 20)
        Me.txtEingabe.TabIndex = 1
        '
        'lblSort
        '
        Me.lblSort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSort.Location = New System.Drawing.Point(16, 24)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(128, 23)
        Me.lblSort.TabIndex = 41
        Me.lblSort.Text = "No"
        '
        'txtSort
        '
        Me.txtSort.Location = New System.Drawing.Point(144, 24)
        Me.txtSort.Name = "txtSort"
        Me.txtSort.Size = New System.Drawing.Size(224, 20)
        Me.txtSort.TabIndex = 0
        '
        'chkAktiv
        '
        Me.chkAktiv.Checked = True
        Me.chkAktiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAktiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAktiv.Location = New System.Drawing.Point(16, 132)
        Me.chkAktiv.Name = "chkAktiv"
        Me.chkAktiv.Size = New System.Drawing.Size(88, 16)
        Me.chkAktiv.TabIndex = 42
        Me.chkAktiv.Text = "Active"
        '
        'lblGshort
        '
        Me.lblGshort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGshort.Location = New System.Drawing.Point(16, 48)
        Me.lblGshort.Name = "lblGshort"
        Me.lblGshort.Size = New System.Drawing.Size(128, 23)
        Me.lblGshort.TabIndex = 44
        Me.lblGshort.Text = "No"
        '
        'txtGshort
        '
        Me.txtGshort.Location = New System.Drawing.Point(144, 48)
        Me.txtGshort.Name = "txtGshort"
        Me.txtGshort.Size = New System.Drawing.Size(224, 20)
        Me.txtGshort.TabIndex = 43
        '
        'txtZusatz
        '
        Me.txtZusatz.Location = New System.Drawing.Point(144, 98)
        Me.txtZusatz.Name = "txtZusatz"
        Me.txtZusatz.Size = New System.Drawing.Size(224, 20)
        Me.txtZusatz.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Zusatz"
        '
        'frmStammEingabe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(400, 229)
        Me.Controls.Add(Me.txtZusatz)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblGshort)
        Me.Controls.Add(Me.txtGshort)
        Me.Controls.Add(Me.chkAktiv)
        Me.Controls.Add(Me.txtSort)
        Me.Controls.Add(Me.txtEingabe)
        Me.Controls.Add(Me.lblSort)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.lblEingabe)
        Me.Name = "frmStammEingabe"
        Me.Text = "Input"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
