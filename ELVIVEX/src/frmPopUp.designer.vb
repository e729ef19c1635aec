Partial Class frmPopUp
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

    Friend WithEvents lblMachine_n As System.Windows.Forms.Label
    Friend WithEvents lblSystem As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtContractDet As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtSite_info As System.Windows.Forms.TextBox
    Friend WithEvents lblWarrantyEnd As System.Windows.Forms.Label
    Friend WithEvents lblContractEnd As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMachine_n = New System.Windows.Forms.Label
        Me.lblSystem = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblWarrantyEnd = New System.Windows.Forms.Label
        Me.lblContractEnd = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.txtContractDet = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtSite_info = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblMachine_n
        '
        Me.lblMachine_n.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMachine_n.Location = New System.Drawing.Point(8, 8)
        Me.lblMachine_n.Name = "lblMachine_n"
        Me.lblMachine_n.Size = New System.Drawing.Size(232, 40)
        Me.lblMachine_n.TabIndex = 27
        Me.lblMachine_n.Text = "#"
        '
        'lblSystem
        '
        Me.lblSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystem.Location = New System.Drawing.Point(248, 8)
        Me.lblSystem.Name = "lblSystem"
        Me.lblSystem.Size = New System.Drawing.Size(320, 40)
        Me.lblSystem.TabIndex = 28
        Me.lblSystem.Text = "#"
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(8, 48)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(560, 25)
        Me.lblName.TabIndex = 29
        Me.lblName.Text = "#"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Warranty End:"
        '
        'lblWarrantyEnd
        '
        Me.lblWarrantyEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarrantyEnd.Location = New System.Drawing.Point(88, 96)
        Me.lblWarrantyEnd.Name = "lblWarrantyEnd"
        Me.lblWarrantyEnd.Size = New System.Drawing.Size(200, 40)
        Me.lblWarrantyEnd.TabIndex = 31
        Me.lblWarrantyEnd.Text = "##.##.####"
        '
        'lblContractEnd
        '
        Me.lblContractEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractEnd.Location = New System.Drawing.Point(368, 96)
        Me.lblContractEnd.Name = "lblContractEnd"
        Me.lblContractEnd.Size = New System.Drawing.Size(200, 40)
        Me.lblContractEnd.TabIndex = 33
        Me.lblContractEnd.Text = "##.##.####"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(288, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Contract End:"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(496, 432)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 226
        Me.btnAbbrechen.Text = "Close"
        '
        'txtContractDet
        '
        Me.txtContractDet.Location = New System.Drawing.Point(8, 144)
        Me.txtContractDet.Multiline = True
        Me.txtContractDet.Name = "txtContractDet"
        Me.txtContractDet.ReadOnly = True
        Me.txtContractDet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContractDet.Size = New System.Drawing.Size(560, 81)
        Me.txtContractDet.TabIndex = 227
        Me.txtContractDet.Text = ""
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(8, 240)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ReadOnly = True
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(560, 81)
        Me.txtComment.TabIndex = 228
        Me.txtComment.Text = ""
        '
        'txtSite_info
        '
        Me.txtSite_info.Location = New System.Drawing.Point(8, 336)
        Me.txtSite_info.Multiline = True
        Me.txtSite_info.Name = "txtSite_info"
        Me.txtSite_info.ReadOnly = True
        Me.txtSite_info.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSite_info.Size = New System.Drawing.Size(560, 81)
        Me.txtSite_info.TabIndex = 229
        Me.txtSite_info.Text = ""
        '
        'frmPopUp
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 470)
        Me.Controls.Add(Me.txtSite_info)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.txtContractDet)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.lblContractEnd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblWarrantyEnd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblSystem)
        Me.Controls.Add(Me.lblMachine_n)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopUp"
        Me.ShowInTaskbar = False
        Me.Text = "PopUp"
        Me.ResumeLayout(False)

    End Sub

End Class
