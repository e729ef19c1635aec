Partial Class frmStammdaten
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents grdStamm As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnNeu = New System.Windows.Forms.Button
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.grdStamm = New BriteVan.clsDatagrid
        CType(Me.grdStamm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(856, 528)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 0
        Me.btnNeu.Text = "New"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(856, 560)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 1
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(856, 624)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 3
        Me.btnSchliessen.Text = "Close"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(856, 592)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 2
        Me.btnLoeschen.Text = "Delete"
        '
        'grdStamm
        '
        Me.grdStamm.CaptionVisible = False
        Me.grdStamm.DataMember = ""
        Me.grdStamm.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdStamm.Location = New System.Drawing.Point(0, 1)
        Me.grdStamm.Name = "grdStamm"
        Me.grdStamm.ReadOnly = True
        Me.grdStamm.Size = New System.Drawing.Size(840, 647)
        Me.grdStamm.TabIndex = 25
        '
        'frmStammdaten
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.grdStamm)
        Me.Name = "frmStammdaten"
        Me.Text = "Master data"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdStamm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
