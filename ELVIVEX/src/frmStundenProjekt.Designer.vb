<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStundenProjekt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents cboProj As BriteVan.clsComboBox
    Friend WithEvents txtTag As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtVon As System.Windows.Forms.TextBox
    Friend WithEvents txtBis As System.Windows.Forms.TextBox
    Friend WithEvents txtStunden As System.Windows.Forms.TextBox
    Friend WithEvents cboTyp As BriteVan.clsComboBox
    Friend WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents btnSpesen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.cboProj = New BriteVan.clsComboBox()
        Me.txtTag = New System.Windows.Forms.DateTimePicker()
        Me.txtVon = New System.Windows.Forms.TextBox()
        Me.txtBis = New System.Windows.Forms.TextBox()
        Me.txtStunden = New System.Windows.Forms.TextBox()
        Me.cboTyp = New BriteVan.clsComboBox()
        Me.txtBeschreibung = New System.Windows.Forms.TextBox()
        Me.btnSpesen = New System.Windows.Forms.Button()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.Text = "Booked on"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Enabled = False
        Me.cboType.Items.AddRange(New Object() {"Sales", "SO", "Tel", "Other"})
        Me.cboType.Location = New System.Drawing.Point(104, 14)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(72, 21)
        Me.cboType.TabIndex = 0
        '
        'cboProj
        '
        Me.cboProj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProj.Location = New System.Drawing.Point(184, 14)
        Me.cboProj.Name = "cboProj"
        Me.cboProj.Size = New System.Drawing.Size(256, 21)
        Me.cboProj.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.Text = "Date"
        '
        'txtTag
        '
        Me.txtTag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtTag.Location = New System.Drawing.Point(104, 42)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(112, 20)
        Me.txtTag.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.Text = "From / To"
        '
        'txtVon
        '
        Me.txtVon.Location = New System.Drawing.Point(104, 70)
        Me.txtVon.Name = "txtVon"
        Me.txtVon.Size = New System.Drawing.Size(48, 20)
        Me.txtVon.TabIndex = 3
        '
        'txtBis
        '
        Me.txtBis.Location = New System.Drawing.Point(160, 70)
        Me.txtBis.Name = "txtBis"
        Me.txtBis.Size = New System.Drawing.Size(48, 20)
        Me.txtBis.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(232, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.Text = "Hours"
        '
        'txtStunden
        '
        Me.txtStunden.Location = New System.Drawing.Point(288, 70)
        Me.txtStunden.Name = "txtStunden"
        Me.txtStunden.Size = New System.Drawing.Size(56, 20)
        Me.txtStunden.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.Text = "Type"
        '
        'cboTyp
        '
        Me.cboTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTyp.Location = New System.Drawing.Point(104, 98)
        Me.cboTyp.Name = "cboTyp"
        Me.cboTyp.Size = New System.Drawing.Size(200, 21)
        Me.cboTyp.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.Text = "Description"
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Location = New System.Drawing.Point(104, 126)
        Me.txtBeschreibung.Multiline = True
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Size = New System.Drawing.Size(336, 96)
        Me.txtBeschreibung.TabIndex = 7
        '
        'btnSpesen
        '
        Me.btnSpesen.Location = New System.Drawing.Point(16, 240)
        Me.btnSpesen.Name = "btnSpesen"
        Me.btnSpesen.Size = New System.Drawing.Size(80, 23)
        Me.btnSpesen.TabIndex = 10
        Me.btnSpesen.Text = "Expenses"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(272, 240)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(80, 23)
        Me.btnAbbrechen.TabIndex = 9
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(360, 240)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 8
        Me.btnSpeichern.Text = "Save"
        '
        'frmStundenProjekt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(456, 278)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.cboProj)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTag)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtVon)
        Me.Controls.Add(Me.txtBis)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtStunden)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboTyp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtBeschreibung)
        Me.Controls.Add(Me.btnSpesen)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Name = "frmStundenProjekt"
        Me.Text = "Hours"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
