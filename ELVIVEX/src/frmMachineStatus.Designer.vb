<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMachineStatus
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboSysStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus_d As System.Windows.Forms.DateTimePicker
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboSysStatus = New System.Windows.Forms.ComboBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOrder_n = New System.Windows.Forms.TextBox()
        Me.txtStatus_d = New System.Windows.Forms.DateTimePicker()
        CType(Me.grdListe,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 23)
        Me.Label15.TabIndex = 143
        Me.Label15.Text = "Changed"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 142
        Me.Label11.Text = "Up/Down-time"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = false
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 122)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = true
        Me.grdListe.Size = New System.Drawing.Size(408, 206)
        Me.grdListe.TabIndex = 141
        Me.grdListe.TabStop = false
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 23)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "Status"
        '
        'cboSysStatus
        '
        Me.cboSysStatus.Location = New System.Drawing.Point(88, 16)
        Me.cboSysStatus.Name = "cboSysStatus"
        Me.cboSysStatus.Size = New System.Drawing.Size(216, 21)
        Me.cboSysStatus.TabIndex = 1
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(336, 344)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 6
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(256, 344)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 5
        Me.btnAbbrechen.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Order_n"
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Location = New System.Drawing.Point(88, 64)
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(216, 20)
        Me.txtOrder_n.TabIndex = 3
        '
        'txtStatus_d
        '
        Me.txtStatus_d.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.txtStatus_d.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtStatus_d.Location = New System.Drawing.Point(88, 40)
        Me.txtStatus_d.Name = "txtStatus_d"
        Me.txtStatus_d.Size = New System.Drawing.Size(216, 20)
        Me.txtStatus_d.TabIndex = 2
        Me.txtStatus_d.Value = New Date(2006, 5, 22, 0, 0, 0, 0)
        '
        'frmMachineStatus
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = true
        Me.ClientSize = New System.Drawing.Size(432, 397)
        Me.Controls.Add(Me.txtStatus_d)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.cboSysStatus)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.Label14)
        Me.Name = "frmMachineStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Machine Status change"
        CType(Me.grdListe,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
