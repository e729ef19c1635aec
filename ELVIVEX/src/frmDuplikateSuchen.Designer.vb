Partial Class frmDuplikateSuchen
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

    'Wird vom Windows Form-Designer benötigt.
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDuplikateSuchen))
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnSchließen = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.grdKunde = New BriteVan.clsDatagrid(Me.components)
        Me.lblTreffer = New System.Windows.Forms.Label
        Me.btnXLExp = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkAnrede = New System.Windows.Forms.CheckBox
        Me.btnSuchen = New System.Windows.Forms.Button
        Me.chkPLZ = New System.Windows.Forms.CheckBox
        Me.chkEmail = New System.Windows.Forms.CheckBox
        Me.chkVorname = New System.Windows.Forms.CheckBox
        Me.chkName = New System.Windows.Forms.CheckBox
        CType(Me.grdKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(848, 448)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 8
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnSchließen
        '
        Me.btnSchließen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchließen.Location = New System.Drawing.Point(848, 616)
        Me.btnSchließen.Name = "btnSchließen"
        Me.btnSchließen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchließen.TabIndex = 11
        Me.btnSchließen.Text = "Close"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(848, 480)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 9
        Me.btnLoeschen.Text = "Delete"
        '
        'grdKunde
        '
        Me.grdKunde.CaptionVisible = False
        Me.grdKunde.DataMember = ""
        Me.grdKunde.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdKunde.Location = New System.Drawing.Point(8, 88)
        Me.grdKunde.Name = "grdKunde"
        Me.grdKunde.ReadOnly = True
        Me.grdKunde.Size = New System.Drawing.Size(816, 552)
        Me.grdKunde.TabIndex = 12
        Me.grdKunde.TabStop = False
        '
        'lblTreffer
        '
        Me.lblTreffer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTreffer.Location = New System.Drawing.Point(8, 640)
        Me.lblTreffer.Name = "lblTreffer"
        Me.lblTreffer.Size = New System.Drawing.Size(176, 23)
        Me.lblTreffer.TabIndex = 16
        Me.lblTreffer.Text = "Hits"
        '
        'btnXLExp
        '
        Me.btnXLExp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnXLExp.Location = New System.Drawing.Point(848, 576)
        Me.btnXLExp.Name = "btnXLExp"
        Me.btnXLExp.Size = New System.Drawing.Size(120, 23)
        Me.btnXLExp.TabIndex = 10
        Me.btnXLExp.Text = "XL E&xport"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAnrede)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Controls.Add(Me.chkPLZ)
        Me.GroupBox1.Controls.Add(Me.chkEmail)
        Me.GroupBox1.Controls.Add(Me.chkVorname)
        Me.GroupBox1.Controls.Add(Me.chkName)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 72)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Compare content of"
        '
        'chkAnrede
        '
        Me.chkAnrede.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAnrede.Location = New System.Drawing.Point(8, 24)
        Me.chkAnrede.Name = "chkAnrede"
        Me.chkAnrede.Size = New System.Drawing.Size(112, 24)
        Me.chkAnrede.TabIndex = 2
        Me.chkAnrede.Text = "Form of address"
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(680, 32)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(128, 23)
        Me.btnSuchen.TabIndex = 7
        Me.btnSuchen.Text = "Search duplicates"
        '
        'chkPLZ
        '
        Me.chkPLZ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkPLZ.Location = New System.Drawing.Point(440, 24)
        Me.chkPLZ.Name = "chkPLZ"
        Me.chkPLZ.TabIndex = 6
        Me.chkPLZ.Text = "Zip code"
        '
        'chkEmail
        '
        Me.chkEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkEmail.Location = New System.Drawing.Point(336, 24)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.TabIndex = 5
        Me.chkEmail.Text = "Email"
        '
        'chkVorname
        '
        Me.chkVorname.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkVorname.Location = New System.Drawing.Point(232, 24)
        Me.chkVorname.Name = "chkVorname"
        Me.chkVorname.TabIndex = 4
        Me.chkVorname.Text = "First name"
        '
        'chkName
        '
        Me.chkName.Checked = True
        Me.chkName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkName.Location = New System.Drawing.Point(128, 24)
        Me.chkName.Name = "chkName"
        Me.chkName.TabIndex = 3
        Me.chkName.Text = "Name"
        '
        'frmDuplikateSuchen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnXLExp)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnSchließen)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.grdKunde)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDuplikateSuchen"
        Me.Text = "Search duplicates"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdKunde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnSchließen As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents grdKunde As BriteVan.clsDatagrid
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents btnXLExp As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPLZ As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkVorname As System.Windows.Forms.CheckBox
    Friend WithEvents chkName As System.Windows.Forms.CheckBox
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents chkAnrede As System.Windows.Forms.CheckBox
End Class
