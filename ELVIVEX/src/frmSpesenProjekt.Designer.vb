<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpesenProjekt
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

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSumme As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents grdSpesen As BriteVan.clsDatagrid
    Friend WithEvents txtProjekt As System.Windows.Forms.TextBox
    Friend WithEvents txtUserLong As System.Windows.Forms.TextBox
    Friend WithEvents txtTag As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProjekt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtUserLong = New System.Windows.Forms.TextBox()
        Me.txtTag = New System.Windows.Forms.TextBox()
        Me.txtSumme = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.grdSpesen = New BriteVan.clsDatagrid()
        Me.btnNeu = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        CType(Me.grdSpesen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 208
        Me.Label2.Text = "User"
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 206
        Me.Label3.Text = "Date"
        '
        'txtProjekt
        '
        Me.txtProjekt.Enabled = False
        Me.txtProjekt.Location = New System.Drawing.Point(96, 64)
        Me.txtProjekt.MaxLength = 10
        Me.txtProjekt.Name = "txtProjekt"
        Me.txtProjekt.Size = New System.Drawing.Size(240, 20)
        Me.txtProjekt.TabIndex = 2
        Me.txtProjekt.Text = ""
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(16, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 211
        Me.Label10.Text = "Project"
        '
        'txtUserLong
        '
        Me.txtUserLong.Enabled = False
        Me.txtUserLong.Location = New System.Drawing.Point(96, 40)
        Me.txtUserLong.MaxLength = 10
        Me.txtUserLong.Name = "txtUserLong"
        Me.txtUserLong.Size = New System.Drawing.Size(240, 20)
        Me.txtUserLong.TabIndex = 1
        Me.txtUserLong.Text = ""
        '
        'txtTag
        '
        Me.txtTag.Enabled = False
        Me.txtTag.Location = New System.Drawing.Point(96, 16)
        Me.txtTag.MaxLength = 10
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(240, 20)
        Me.txtTag.TabIndex = 0
        Me.txtTag.Text = ""
        '
        'txtSumme
        '
        Me.txtSumme.Enabled = False
        Me.txtSumme.Location = New System.Drawing.Point(616, 360)
        Me.txtSumme.MaxLength = 10
        Me.txtSumme.Name = "txtSumme"
        Me.txtSumme.Size = New System.Drawing.Size(72, 20)
        Me.txtSumme.TabIndex = 7
        Me.txtSumme.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(560, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 226
        Me.Label1.Text = "Sum"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(104, 360)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.TabIndex = 5
        Me.btnBearbeiten.Text = "Edit"
        '
        'grdSpesen
        '
        Me.grdSpesen.CaptionVisible = False
        Me.grdSpesen.DataMember = ""
        Me.grdSpesen.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdSpesen.Location = New System.Drawing.Point(16, 96)
        Me.grdSpesen.Name = "grdSpesen"
        Me.grdSpesen.ReadOnly = True
        Me.grdSpesen.Size = New System.Drawing.Size(672, 256)
        Me.grdSpesen.TabIndex = 3
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(16, 360)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.TabIndex = 4
        Me.btnNeu.Text = "New"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(192, 360)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.TabIndex = 6
        Me.btnLoeschen.Text = "Delete"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(608, 408)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 8
        Me.btnSpeichern.Text = "Übernehmen"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(520, 408)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 9
        Me.btnAbbrechen.Text = "Cancel"
        '
        'frmSpesenProjekt
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(832, 605)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtSumme)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.grdSpesen)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.txtTag)
        Me.Controls.Add(Me.txtUserLong)
        Me.Controls.Add(Me.txtProjekt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frmSpesenProjekt"
        Me.Text = "Expenses for project"
        CType(Me.grdSpesen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
