<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextBauSuchen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.btnNeu = New System.Windows.Forms.Button
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 8)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(512, 536)
        Me.grdListe.TabIndex = 6
        Me.grdListe.TabStop = False
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(536, 416)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 2
        Me.btnNeu.Text = "New"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(536, 448)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 3
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(536, 512)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 5
        Me.btnSchliessen.Text = "Close"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(536, 480)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 4
        Me.btnLoeschen.Text = "Delete"
        '
        'btnSelect
        '
        Me.btnSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelect.Location = New System.Drawing.Point(536, 384)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(120, 23)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Select"
        '
        'frmTextBauSuchen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 549)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmTextBauSuchen"
        Me.Text = "frmTextBauSuchen"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
