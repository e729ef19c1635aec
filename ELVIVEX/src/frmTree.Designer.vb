<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTree
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents trvBaum As System.Windows.Forms.TreeView
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnSchließen As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnAktualisieren As System.Windows.Forms.Button
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuAusschn As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEinf As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLoeschen As System.Windows.Forms.MenuItem
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTree))
        Me.trvBaum = New System.Windows.Forms.TreeView()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.btnNeu = New System.Windows.Forms.Button()
        Me.btnSchließen = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.btnAktualisieren = New System.Windows.Forms.Button()
        Me.mnuContext = New System.Windows.Forms.ContextMenu()
        Me.mnuAusschn = New System.Windows.Forms.MenuItem()
        Me.mnuEinf = New System.Windows.Forms.MenuItem()
        Me.mnuLoeschen = New System.Windows.Forms.MenuItem()
        Me.SuspendLayout()
        '
        'trvBaum
        '
        Me.trvBaum.ImageIndex = -1
        Me.trvBaum.Indent = 19
        Me.trvBaum.ItemHeight = 16
        Me.trvBaum.Location = New System.Drawing.Point(8, 8)
        Me.trvBaum.Name = "trvBaum"
        Me.trvBaum.SelectedImageIndex = -1
        Me.trvBaum.Size = New System.Drawing.Size(376, 568)
        Me.trvBaum.TabIndex = 0
        '
        'ImageList
        '
        Me.ImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(424, 400)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 8
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(424, 368)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 7
        Me.btnNeu.Text = "New customer"
        '
        'btnSchließen
        '
        Me.btnSchließen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchließen.Location = New System.Drawing.Point(424, 552)
        Me.btnSchließen.Name = "btnSchließen"
        Me.btnSchließen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchließen.TabIndex = 10
        Me.btnSchließen.Text = "Close"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(424, 432)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 9
        Me.btnLoeschen.Text = "Delete"
        '
        'btnAktualisieren
        '
        Me.btnAktualisieren.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAktualisieren.Location = New System.Drawing.Point(424, 464)
        Me.btnAktualisieren.Name = "btnAktualisieren"
        Me.btnAktualisieren.Size = New System.Drawing.Size(120, 23)
        Me.btnAktualisieren.TabIndex = 11
        Me.btnAktualisieren.Text = "Refresh"
        '
        'mnuContext
        '
        Me.mnuContext.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAusschn, Me.mnuEinf, Me.mnuLoeschen})
        Me.mnuContext.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'mnuAusschn
        '
        Me.mnuAusschn.Index = 0
        Me.mnuAusschn.Text = "Ausschneiden"
        '
        'mnuEinf
        '
        Me.mnuEinf.Enabled = False
        Me.mnuEinf.Index = 1
        Me.mnuEinf.Text = "Einfügen"
        '
        'mnuLoeschen
        '
        Me.mnuLoeschen.Index = 2
        Me.mnuLoeschen.Text = "Löschen"
        '
        'frmTree
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(592, 661)
        Me.Controls.Add(Me.btnAktualisieren)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnSchließen)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.trvBaum)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTree"
        Me.Text = "Treeview of addresses"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
