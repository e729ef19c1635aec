Partial Class frmZoom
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
    Friend WithEvents txtZoom As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtZoom = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button

        Me.SuspendLayout()
        '
        'txtZoom
        '
        Me.txtZoom.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or _
    System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top, System.Windows.Forms.AnchorStyles)
        Me.txtZoom.Location = New System.Drawing.Point(8, 8)
        Me.txtZoom.Multiline = True
        Me.txtZoom.Name = "txtZoom"
        Me.txtZoom.ReadOnly = True
        Me.txtZoom.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtZoom.Size = New System.Drawing.Size(616, 416)
        Me.txtZoom.TabIndex = 0
        Me.txtZoom.Text = ""
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(552, 432)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'frmZoom
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 461)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtZoom)
        Me.Name = "frmZoom"
        Me.Text = "Zoom"
        Me.ResumeLayout(False)

    End Sub

End Class
