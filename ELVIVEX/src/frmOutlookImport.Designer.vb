<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutlookImport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblKenSel As System.Windows.Forms.Label
    Friend WithEvents lblKenType As System.Windows.Forms.Label
    Friend WithEvents cboKenSel As System.Windows.Forms.ComboBox
    Friend WithEvents cboKenType As System.Windows.Forms.ComboBox
    Friend WithEvents chkEbene As System.Windows.Forms.CheckBox
    Friend WithEvents lblFortschritt As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents trvOTL As System.Windows.Forms.TreeView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents chkFInfoMail As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOutlookImport))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkFInfoMail = New System.Windows.Forms.CheckBox()
        Me.trvOTL = New System.Windows.Forms.TreeView()
        Me.lblFortschritt = New System.Windows.Forms.Label()
        Me.chkEbene = New System.Windows.Forms.CheckBox()
        Me.lblKenSel = New System.Windows.Forms.Label()
        Me.lblKenType = New System.Windows.Forms.Label()
        Me.cboKenSel = New System.Windows.Forms.ComboBox()
        Me.cboKenType = New System.Windows.Forms.ComboBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkFInfoMail)
        Me.GroupBox2.Controls.Add(Me.trvOTL)
        Me.GroupBox2.Controls.Add(Me.lblFortschritt)
        Me.GroupBox2.Controls.Add(Me.chkEbene)
        Me.GroupBox2.Controls.Add(Me.lblKenSel)
        Me.GroupBox2.Controls.Add(Me.lblKenType)
        Me.GroupBox2.Controls.Add(Me.cboKenSel)
        Me.GroupBox2.Controls.Add(Me.cboKenType)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 432)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Import addresses and assign features"
        '
        'chkFInfoMail
        '
        Me.chkFInfoMail.Checked = True
        Me.chkFInfoMail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFInfoMail.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.chkFInfoMail.Location = New System.Drawing.Point(16, 328)
        Me.chkFInfoMail.Name = "chkFInfoMail"
        Me.chkFInfoMail.Size = New System.Drawing.Size(88, 24)
        Me.chkFInfoMail.TabIndex = 186
        Me.chkFInfoMail.Text = "Info mail"
        '
        'trvOTL
        '
        Me.trvOTL.ImageIndex = -1
        Me.trvOTL.Indent = 19
        Me.trvOTL.ItemHeight = 16
        Me.trvOTL.Location = New System.Drawing.Point(16, 24)
        Me.trvOTL.Name = "trvOTL"
        Me.trvOTL.SelectedImageIndex = -1
        Me.trvOTL.Size = New System.Drawing.Size(272, 200)
        Me.trvOTL.TabIndex = 30
        '
        'lblFortschritt
        '
        Me.lblFortschritt.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.lblFortschritt.Location = New System.Drawing.Point(16, 392)
        Me.lblFortschritt.Name = "lblFortschritt"
        Me.lblFortschritt.Size = New System.Drawing.Size(272, 23)
        Me.lblFortschritt.TabIndex = 29
        '
        'chkEbene
        '
        Me.chkEbene.Checked = True
        Me.chkEbene.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEbene.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.chkEbene.Location = New System.Drawing.Point(16, 296)
        Me.chkEbene.Name = "chkEbene"
        Me.chkEbene.Size = New System.Drawing.Size(272, 24)
        Me.chkEbene.TabIndex = 28
        Me.chkEbene.Text = "Features only on lowest level"
        '
        'lblKenSel
        '
        Me.lblKenSel.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.lblKenSel.Location = New System.Drawing.Point(16, 264)
        Me.lblKenSel.Name = "lblKenSel"
        Me.lblKenSel.Size = New System.Drawing.Size(80, 23)
        Me.lblKenSel.TabIndex = 27
        Me.lblKenSel.Text = "Selection"
        '
        'lblKenType
        '
        Me.lblKenType.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.lblKenType.Location = New System.Drawing.Point(16, 240)
        Me.lblKenType.Name = "lblKenType"
        Me.lblKenType.Size = New System.Drawing.Size(104, 23)
        Me.lblKenType.TabIndex = 26
        Me.lblKenType.Text = "Type of feature"
        '
        'cboKenSel
        '
        Me.cboKenSel.ItemHeight = 13
        Me.cboKenSel.Location = New System.Drawing.Point(120, 264)
        Me.cboKenSel.Name = "cboKenSel"
        Me.cboKenSel.Size = New System.Drawing.Size(168, 21)
        Me.cboKenSel.TabIndex = 1
        '
        'cboKenType
        '
        Me.cboKenType.ItemHeight = 13
        Me.cboKenType.Location = New System.Drawing.Point(120, 240)
        Me.cboKenType.Name = "cboKenType"
        Me.cboKenType.Size = New System.Drawing.Size(168, 21)
        Me.cboKenType.TabIndex = 0
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.btnStart.Location = New System.Drawing.Point(344, 344)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(112, 23)
        Me.btnStart.TabIndex = 3
        Me.btnStart.Text = "Start import"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.btnAbbrechen.Location = New System.Drawing.Point(344, 376)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(112, 23)
        Me.btnAbbrechen.TabIndex = 4
        Me.btnAbbrechen.Text = "Close"
        '
        'ImageList
        '
        Me.ImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmOutlookImport
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 461)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOutlookImport"
        Me.Text = "Import from Outlook"
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
