<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStunden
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

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tabKunde As System.Windows.Forms.TabControl
    Friend WithEvents pagStunden As System.Windows.Forms.TabPage
    Friend WithEvents btnStdBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdStunden As BriteVan.clsDatagrid
    Friend WithEvents btnStdNeu As System.Windows.Forms.Button
    Friend WithEvents btnStdLoeschen As System.Windows.Forms.Button
    Friend WithEvents pagSpesen As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtVon As System.Windows.Forms.TextBox
    Friend WithEvents txtTag As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtBis As System.Windows.Forms.TextBox
    Friend WithEvents txtPause As System.Windows.Forms.TextBox
    Friend WithEvents txtZeit As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents txtSumme As System.Windows.Forms.TextBox
    Friend WithEvents btnSpesenNeu As System.Windows.Forms.Button
    Friend WithEvents btnSpesenBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdSpesen As BriteVan.clsDatagrid
    Friend WithEvents btnSpesenLoeschen As System.Windows.Forms.Button
    Friend WithEvents txtSummeSpesen As System.Windows.Forms.TextBox
    Friend WithEvents scrDatum As System.Windows.Forms.VScrollBar
    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtVon = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTag = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtBis = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPause = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtZeit = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tabKunde = New System.Windows.Forms.TabControl
        Me.pagStunden = New System.Windows.Forms.TabPage
        Me.btnSpesenNeu = New System.Windows.Forms.Button
        Me.txtSumme = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnStdBearbeiten = New System.Windows.Forms.Button
        Me.grdStunden = New BriteVan.clsDatagrid
        Me.btnStdNeu = New System.Windows.Forms.Button
        Me.btnStdLoeschen = New System.Windows.Forms.Button
        Me.pagSpesen = New System.Windows.Forms.TabPage
        Me.txtSummeSpesen = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnSpesenBearbeiten = New System.Windows.Forms.Button
        Me.grdSpesen = New BriteVan.clsDatagrid
        Me.btnSpesenLoeschen = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.scrDatum = New System.Windows.Forms.VScrollBar
        Me.tabKunde.SuspendLayout()
        Me.pagStunden.SuspendLayout()
        CType(Me.grdStunden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagSpesen.SuspendLayout()
        CType(Me.grdSpesen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtVon
        '
        Me.txtVon.Location = New System.Drawing.Point(112, 56)
        Me.txtVon.MaxLength = 10
        Me.txtVon.Name = "txtVon"
        Me.txtVon.Size = New System.Drawing.Size(72, 20)
        Me.txtVon.TabIndex = 2
        Me.txtVon.Text = ""
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(16, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 201
        Me.Label10.Text = "Working time from"
        '
        'cboUser
        '
        Me.cboUser.ItemHeight = 13
        Me.cboUser.Location = New System.Drawing.Point(344, 15)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(136, 21)
        Me.cboUser.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(301, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 204
        Me.Label2.Text = "User"
        '
        'txtTag
        '
        Me.txtTag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtTag.Location = New System.Drawing.Point(112, 16)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(136, 20)
        Me.txtTag.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 202
        Me.Label3.Text = "Date"
        '
        'txtBis
        '
        Me.txtBis.Location = New System.Drawing.Point(217, 56)
        Me.txtBis.MaxLength = 10
        Me.txtBis.Name = "txtBis"
        Me.txtBis.Size = New System.Drawing.Size(72, 20)
        Me.txtBis.TabIndex = 3
        Me.txtBis.Text = ""
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(191, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 16)
        Me.Label5.TabIndex = 207
        Me.Label5.Text = "until"
        '
        'txtPause
        '
        Me.txtPause.Location = New System.Drawing.Point(344, 56)
        Me.txtPause.MaxLength = 10
        Me.txtPause.Name = "txtPause"
        Me.txtPause.Size = New System.Drawing.Size(72, 20)
        Me.txtPause.TabIndex = 4
        Me.txtPause.Text = ""
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(301, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 209
        Me.Label6.Text = "Break"
        '
        'txtZeit
        '
        Me.txtZeit.Enabled = False
        Me.txtZeit.Location = New System.Drawing.Point(472, 56)
        Me.txtZeit.MaxLength = 10
        Me.txtZeit.Name = "txtZeit"
        Me.txtZeit.Size = New System.Drawing.Size(72, 20)
        Me.txtZeit.TabIndex = 5
        Me.txtZeit.Text = ""
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(424, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 211
        Me.Label7.Text = "Time"
        '
        'tabKunde
        '
        Me.tabKunde.Controls.Add(Me.pagStunden)
        Me.tabKunde.Controls.Add(Me.pagSpesen)
        Me.tabKunde.ItemSize = New System.Drawing.Size(48, 18)
        Me.tabKunde.Location = New System.Drawing.Point(16, 88)
        Me.tabKunde.Name = "tabKunde"
        Me.tabKunde.SelectedIndex = 0
        Me.tabKunde.Size = New System.Drawing.Size(696, 400)
        Me.tabKunde.TabIndex = 218
        '
        'pagStunden
        '
        Me.pagStunden.Controls.Add(Me.btnSpesenNeu)
        Me.pagStunden.Controls.Add(Me.txtSumme)
        Me.pagStunden.Controls.Add(Me.Label1)
        Me.pagStunden.Controls.Add(Me.btnStdBearbeiten)
        Me.pagStunden.Controls.Add(Me.grdStunden)
        Me.pagStunden.Controls.Add(Me.btnStdNeu)
        Me.pagStunden.Controls.Add(Me.btnStdLoeschen)
        Me.pagStunden.Location = New System.Drawing.Point(4, 22)
        Me.pagStunden.Name = "pagStunden"
        Me.pagStunden.Size = New System.Drawing.Size(688, 374)
        Me.pagStunden.TabIndex = 5
        Me.pagStunden.Text = "Hours"
        Me.pagStunden.Visible = False
        '
        'btnSpesenNeu
        '
        Me.btnSpesenNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpesenNeu.Location = New System.Drawing.Point(272, 336)
        Me.btnSpesenNeu.Name = "btnSpesenNeu"
        Me.btnSpesenNeu.Size = New System.Drawing.Size(112, 23)
        Me.btnSpesenNeu.TabIndex = 220
        Me.btnSpesenNeu.Text = "Add expenses"
        '
        'txtSumme
        '
        Me.txtSumme.Enabled = False
        Me.txtSumme.Location = New System.Drawing.Point(608, 336)
        Me.txtSumme.MaxLength = 10
        Me.txtSumme.Name = "txtSumme"
        Me.txtSumme.Size = New System.Drawing.Size(72, 20)
        Me.txtSumme.TabIndex = 218
        Me.txtSumme.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(552, 336)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 219
        Me.Label1.Text = "Sum"
        '
        'btnStdBearbeiten
        '
        Me.btnStdBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStdBearbeiten.Location = New System.Drawing.Point(96, 336)
        Me.btnStdBearbeiten.Name = "btnStdBearbeiten"
        Me.btnStdBearbeiten.TabIndex = 1
        Me.btnStdBearbeiten.Text = "Edit"
        '
        'grdStunden
        '
        Me.grdStunden.CaptionVisible = False
        Me.grdStunden.DataMember = ""
        Me.grdStunden.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdStunden.Location = New System.Drawing.Point(8, 8)
        Me.grdStunden.Name = "grdStunden"
        Me.grdStunden.ReadOnly = True
        Me.grdStunden.Size = New System.Drawing.Size(672, 320)
        Me.grdStunden.TabIndex = 3
        '
        'btnStdNeu
        '
        Me.btnStdNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStdNeu.Location = New System.Drawing.Point(8, 336)
        Me.btnStdNeu.Name = "btnStdNeu"
        Me.btnStdNeu.TabIndex = 0
        Me.btnStdNeu.Text = "New"
        '
        'btnStdLoeschen
        '
        Me.btnStdLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStdLoeschen.Location = New System.Drawing.Point(184, 336)
        Me.btnStdLoeschen.Name = "btnStdLoeschen"
        Me.btnStdLoeschen.TabIndex = 2
        Me.btnStdLoeschen.Text = "Delete"
        '
        'pagSpesen
        '
        Me.pagSpesen.Controls.Add(Me.txtSummeSpesen)
        Me.pagSpesen.Controls.Add(Me.Label4)
        Me.pagSpesen.Controls.Add(Me.btnSpesenBearbeiten)
        Me.pagSpesen.Controls.Add(Me.grdSpesen)
        Me.pagSpesen.Controls.Add(Me.btnSpesenLoeschen)
        Me.pagSpesen.Location = New System.Drawing.Point(4, 22)
        Me.pagSpesen.Name = "pagSpesen"
        Me.pagSpesen.Size = New System.Drawing.Size(688, 374)
        Me.pagSpesen.TabIndex = 1
        Me.pagSpesen.Text = "Expenses"
        Me.pagSpesen.Visible = False
        '
        'txtSummeSpesen
        '
        Me.txtSummeSpesen.Enabled = False
        Me.txtSummeSpesen.Location = New System.Drawing.Point(608, 344)
        Me.txtSummeSpesen.MaxLength = 10
        Me.txtSummeSpesen.Name = "txtSummeSpesen"
        Me.txtSummeSpesen.Size = New System.Drawing.Size(72, 20)
        Me.txtSummeSpesen.TabIndex = 3
        Me.txtSummeSpesen.Text = ""
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(552, 344)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 219
        Me.Label4.Text = "Sum"
        '
        'btnSpesenBearbeiten
        '
        Me.btnSpesenBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpesenBearbeiten.Location = New System.Drawing.Point(96, 344)
        Me.btnSpesenBearbeiten.Name = "btnSpesenBearbeiten"
        Me.btnSpesenBearbeiten.TabIndex = 1
        Me.btnSpesenBearbeiten.Text = "Edit"
        '
        'grdSpesen
        '
        Me.grdSpesen.CaptionVisible = False
        Me.grdSpesen.DataMember = ""
        Me.grdSpesen.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdSpesen.Location = New System.Drawing.Point(8, 8)
        Me.grdSpesen.Name = "grdSpesen"
        Me.grdSpesen.ReadOnly = True
        Me.grdSpesen.Size = New System.Drawing.Size(672, 328)
        Me.grdSpesen.TabIndex = 0
        '
        'btnSpesenLoeschen
        '
        Me.btnSpesenLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpesenLoeschen.Location = New System.Drawing.Point(184, 344)
        Me.btnSpesenLoeschen.Name = "btnSpesenLoeschen"
        Me.btnSpesenLoeschen.TabIndex = 2
        Me.btnSpesenLoeschen.Text = "Delete"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(552, 520)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 7
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(640, 520)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.TabIndex = 6
        Me.btnSpeichern.Text = "Save"
        '
        'scrDatum
        '
        Me.scrDatum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.scrDatum.Location = New System.Drawing.Point(248, 8)
        Me.scrDatum.Maximum = 20000
        Me.scrDatum.Name = "scrDatum"
        Me.scrDatum.Size = New System.Drawing.Size(16, 32)
        Me.scrDatum.TabIndex = 219
        '
        'frmStunden
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(808, 581)
        Me.Controls.Add(Me.scrDatum)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.tabKunde)
        Me.Controls.Add(Me.txtZeit)
        Me.Controls.Add(Me.txtPause)
        Me.Controls.Add(Me.txtBis)
        Me.Controls.Add(Me.txtVon)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTag)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Name = "frmStunden"
        Me.Text = "Hours"
        Me.tabKunde.ResumeLayout(False)
        Me.pagStunden.ResumeLayout(False)
        CType(Me.grdStunden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagSpesen.ResumeLayout(False)
        CType(Me.grdSpesen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
