<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDokument
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents grpForecast As System.Windows.Forms.GroupBox
    Friend WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtDokument As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenDialog As System.Windows.Forms.Button
    Friend WithEvents btnDoc As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDokument))
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.grpForecast = New System.Windows.Forms.GroupBox()
        Me.btnOpenDialog = New System.Windows.Forms.Button()
        Me.btnDoc = New System.Windows.Forms.Button()
        Me.txtDokument = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBeschreibung = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.grpForecast.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(520, 176)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 2
        Me.btnAbbrechen.Text = "Cancel"
        '
        'grpForecast
        '
        Me.grpForecast.Controls.Add(Me.btnOpenDialog)
        Me.grpForecast.Controls.Add(Me.btnDoc)
        Me.grpForecast.Controls.Add(Me.txtDokument)
        Me.grpForecast.Controls.Add(Me.Label14)
        Me.grpForecast.Controls.Add(Me.txtBeschreibung)
        Me.grpForecast.Controls.Add(Me.Label4)
        Me.grpForecast.Location = New System.Drawing.Point(16, 16)
        Me.grpForecast.Name = "grpForecast"
        Me.grpForecast.Size = New System.Drawing.Size(632, 144)
        Me.grpForecast.TabIndex = 0
        Me.grpForecast.TabStop = False
        Me.grpForecast.Text = "Add new document"
        '
        'btnOpenDialog
        '
        Me.btnOpenDialog.Image = CType(resources.GetObject("btnOpenDialog.Image"), System.Drawing.Image)
        Me.btnOpenDialog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpenDialog.Location = New System.Drawing.Point(584, 24)
        Me.btnOpenDialog.Name = "btnOpenDialog"
        Me.btnOpenDialog.Size = New System.Drawing.Size(32, 23)
        Me.btnOpenDialog.TabIndex = 161
        Me.btnOpenDialog.Tag = ""
        '
        'btnDoc
        '
        Me.btnDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDoc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDoc.Location = New System.Drawing.Point(88, 24)
        Me.btnDoc.Name = "btnDoc"
        Me.btnDoc.Size = New System.Drawing.Size(24, 23)
        Me.btnDoc.TabIndex = 0
        Me.btnDoc.Tag = ""
        Me.btnDoc.Text = "..."
        '
        'txtDokument
        '
        Me.txtDokument.Location = New System.Drawing.Point(128, 24)
        Me.txtDokument.MaxLength = 400
        Me.txtDokument.Name = "txtDokument"
        Me.txtDokument.Size = New System.Drawing.Size(448, 20)
        Me.txtDokument.TabIndex = 1
        Me.txtDokument.Text = ""
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(16, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 32)
        Me.Label14.TabIndex = 160
        Me.Label14.Text = "Location of file"
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Location = New System.Drawing.Point(128, 64)
        Me.txtBeschreibung.MaxLength = 200
        Me.txtBeschreibung.Multiline = True
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Size = New System.Drawing.Size(448, 56)
        Me.txtBeschreibung.TabIndex = 2
        Me.txtBeschreibung.Text = ""
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "Description"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(432, 176)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.TabIndex = 1
        Me.btnSpeichern.Text = "Save"
        '
        'frmDokument
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(664, 205)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.grpForecast)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDokument"
        Me.Text = "Add document"
        Me.grpForecast.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
