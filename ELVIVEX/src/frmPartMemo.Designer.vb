Partial Public Class frmPartMemo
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
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblHyperLink As System.Windows.Forms.Label
    Friend WithEvents txtHyperLink As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnOpenDialog As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPartMemo))
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblHyperLink = New System.Windows.Forms.Label
        Me.txtHyperLink = New System.Windows.Forms.TextBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnOpenDialog = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(0, 40)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.TabIndex = 6
        Me.lblDescription.Text = "Description"
        '
        'lblHyperLink
        '
        Me.lblHyperLink.Location = New System.Drawing.Point(0, 8)
        Me.lblHyperLink.Name = "lblHyperLink"
        Me.lblHyperLink.Size = New System.Drawing.Size(88, 23)
        Me.lblHyperLink.TabIndex = 8
        Me.lblHyperLink.Text = "HyperLink"
        '
        'txtHyperLink
        '
        Me.txtHyperLink.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtHyperLink.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtHyperLink.Location = New System.Drawing.Point(96, 8)
        Me.txtHyperLink.MaxLength = 250
        Me.txtHyperLink.Name = "txtHyperLink"
        Me.txtHyperLink.Size = New System.Drawing.Size(424, 20)
        Me.txtHyperLink.TabIndex = 1
        Me.txtHyperLink.Text = ""
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(96, 40)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(440, 200)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.Text = ""
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(456, 248)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 4
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(376, 248)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 3
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnOpenDialog
        '
        Me.btnOpenDialog.Image = CType(resources.GetObject("btnOpenDialog.Image"), System.Drawing.Image)
        Me.btnOpenDialog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpenDialog.Location = New System.Drawing.Point(520, 8)
        Me.btnOpenDialog.Name = "btnOpenDialog"
        Me.btnOpenDialog.Size = New System.Drawing.Size(32, 23)
        Me.btnOpenDialog.TabIndex = 220
        Me.btnOpenDialog.Tag = ""
        '
        'frmPartMemo
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(552, 277)
        Me.Controls.Add(Me.btnOpenDialog)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblHyperLink)
        Me.Controls.Add(Me.txtHyperLink)
        Me.Name = "frmPartMemo"
        Me.Text = "Memo / Hyperlink"
        Me.ResumeLayout(False)

    End Sub

End Class
