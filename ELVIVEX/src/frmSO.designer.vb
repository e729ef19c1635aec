Partial Class frmSO
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'UserForm overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Public intID As Integer
	Friend WithEvents btnEditStatus As System.Windows.Forms.Button
	Friend WithEvents btnChangeStatus As System.Windows.Forms.Button
	Friend WithEvents grdUpDown As BriteVan.clsDatagrid
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents cboOrder_type As BriteVan.clsComboBox
	Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents txtMach As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents lblQUOTE_n As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grdWorkord As BriteVan.clsDatagrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOpenIssue As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDT As System.Windows.Forms.TextBox
    Friend WithEvents btnCompNeu As System.Windows.Forms.Button
    Friend WithEvents btnCompBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnCompLoeschen As System.Windows.Forms.Button
	Friend WithEvents btnDiemNeu As System.Windows.Forms.Button
	Friend WithEvents btnDiemBearbeiten As System.Windows.Forms.Button
	Friend WithEvents btnDiemLoeschen As System.Windows.Forms.Button
    Friend WithEvents grdDiem As BriteVan.clsDatagrid
	Friend WithEvents tabLoan As System.Windows.Forms.TabPage
    Friend WithEvents btnLoanBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdLoaner As BriteVan.clsDatagrid
	Friend WithEvents btnServiceOrder As System.Windows.Forms.Button
	Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtReportRemark As System.Windows.Forms.TextBox
	Friend WithEvents btnReturnShipper As System.Windows.Forms.Button
    Friend WithEvents cboPriority As BriteVan.clsComboBox
    Friend WithEvents lblPRIORITY As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.cboOrder_type = New BriteVan.clsComboBox
		Me.cboActivity = New BriteVan.clsComboBox
		Me.txtMach = New System.Windows.Forms.TextBox
		Me.txtOrder_n = New System.Windows.Forms.TextBox
		Me.lblQUOTE_n = New System.Windows.Forms.Label
		Me.btnSpeichern = New System.Windows.Forms.Button
		Me.btnAbbrechen = New System.Windows.Forms.Button
		Me.cboStatus = New System.Windows.Forms.ComboBox
		Me.lblStatus = New System.Windows.Forms.Label
		Me.TabControl1 = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.btnCompNeu = New System.Windows.Forms.Button
		Me.btnCompBearbeiten = New System.Windows.Forms.Button
		Me.btnCompLoeschen = New System.Windows.Forms.Button
		Me.grdWorkord = New BriteVan.clsDatagrid(Me.components)
		Me.tabLoan = New System.Windows.Forms.TabPage
		Me.btnReturnShipper = New System.Windows.Forms.Button
		Me.btnLoanBearbeiten = New System.Windows.Forms.Button
		Me.grdLoaner = New BriteVan.clsDatagrid(Me.components)
		Me.TabPage2 = New System.Windows.Forms.TabPage
		Me.btnDiemNeu = New System.Windows.Forms.Button
		Me.btnDiemBearbeiten = New System.Windows.Forms.Button
		Me.btnDiemLoeschen = New System.Windows.Forms.Button
		Me.grdDiem = New BriteVan.clsDatagrid(Me.components)
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.btnEditStatus = New System.Windows.Forms.Button
		Me.btnChangeStatus = New System.Windows.Forms.Button
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtOpenIssue = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtDT = New System.Windows.Forms.TextBox
		Me.btnServiceOrder = New System.Windows.Forms.Button
		Me.Label7 = New System.Windows.Forms.Label
		Me.txtReportRemark = New System.Windows.Forms.TextBox
		Me.cboPriority = New BriteVan.clsComboBox
		Me.lblPRIORITY = New System.Windows.Forms.Label
		Me.grdUpDown = New BriteVan.clsDatagrid(Me.components)
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		CType(Me.grdWorkord, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabLoan.SuspendLayout()
		CType(Me.grdLoaner, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage2.SuspendLayout()
		CType(Me.grdDiem, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		CType(Me.grdUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cboOrder_type
		'
		Me.cboOrder_type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.cboOrder_type.DropDownWidth = 150
		Me.cboOrder_type.Location = New System.Drawing.Point(104, 8)
		Me.cboOrder_type.MaxDropDownItems = 20
		Me.cboOrder_type.Name = "cboOrder_type"
		Me.cboOrder_type.Size = New System.Drawing.Size(48, 21)
		Me.cboOrder_type.TabIndex = 1
		'
		'cboActivity
		'
		Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.cboActivity.DropDownWidth = 150
		Me.cboActivity.Location = New System.Drawing.Point(272, 8)
		Me.cboActivity.MaxDropDownItems = 20
		Me.cboActivity.Name = "cboActivity"
		Me.cboActivity.Size = New System.Drawing.Size(48, 21)
		Me.cboActivity.TabIndex = 3
		'
		'txtMach
		'
		Me.txtMach.Location = New System.Drawing.Point(456, 0)
		Me.txtMach.Multiline = True
		Me.txtMach.Name = "txtMach"
		Me.txtMach.ReadOnly = True
		Me.txtMach.Size = New System.Drawing.Size(216, 80)
		Me.txtMach.TabIndex = 117
		Me.txtMach.TabStop = False
		'
		'txtOrder_n
		'
		Me.txtOrder_n.Location = New System.Drawing.Point(152, 8)
		Me.txtOrder_n.MaxLength = 15
		Me.txtOrder_n.Name = "txtOrder_n"
		Me.txtOrder_n.Size = New System.Drawing.Size(112, 20)
		Me.txtOrder_n.TabIndex = 2
		'
		'lblQUOTE_n
		'
		Me.lblQUOTE_n.Location = New System.Drawing.Point(8, 8)
		Me.lblQUOTE_n.Name = "lblQUOTE_n"
		Me.lblQUOTE_n.Size = New System.Drawing.Size(64, 23)
		Me.lblQUOTE_n.TabIndex = 115
		Me.lblQUOTE_n.Text = "Order_n"
		'
		'btnSpeichern
		'
		Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnSpeichern.Location = New System.Drawing.Point(872, 624)
		Me.btnSpeichern.Name = "btnSpeichern"
		Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
		Me.btnSpeichern.TabIndex = 10
		Me.btnSpeichern.Text = "Save"
		'
		'btnAbbrechen
		'
		Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnAbbrechen.Location = New System.Drawing.Point(792, 624)
		Me.btnAbbrechen.Name = "btnAbbrechen"
		Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
		Me.btnAbbrechen.TabIndex = 9
		Me.btnAbbrechen.Text = "Cancel"
		'
		'cboStatus
		'
		Me.cboStatus.DropDownWidth = 150
		Me.cboStatus.Location = New System.Drawing.Point(152, 32)
		Me.cboStatus.MaxDropDownItems = 20
		Me.cboStatus.Name = "cboStatus"
		Me.cboStatus.Size = New System.Drawing.Size(168, 21)
		Me.cboStatus.TabIndex = 4
		'
		'lblStatus
		'
		Me.lblStatus.Location = New System.Drawing.Point(8, 32)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(100, 23)
		Me.lblStatus.TabIndex = 228
		Me.lblStatus.Text = "Status"
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.tabLoan)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Location = New System.Drawing.Point(0, 289)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(992, 329)
		Me.TabControl1.TabIndex = 11
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.btnCompNeu)
		Me.TabPage1.Controls.Add(Me.btnCompBearbeiten)
		Me.TabPage1.Controls.Add(Me.btnCompLoeschen)
		Me.TabPage1.Controls.Add(Me.grdWorkord)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(984, 303)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Components"
		'
		'btnCompNeu
		'
		Me.btnCompNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnCompNeu.Location = New System.Drawing.Point(852, 203)
		Me.btnCompNeu.Name = "btnCompNeu"
		Me.btnCompNeu.Size = New System.Drawing.Size(120, 23)
		Me.btnCompNeu.TabIndex = 12
		Me.btnCompNeu.Text = "New"
		'
		'btnCompBearbeiten
		'
		Me.btnCompBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnCompBearbeiten.Location = New System.Drawing.Point(852, 235)
		Me.btnCompBearbeiten.Name = "btnCompBearbeiten"
		Me.btnCompBearbeiten.Size = New System.Drawing.Size(120, 23)
		Me.btnCompBearbeiten.TabIndex = 13
		Me.btnCompBearbeiten.Text = "Edit"
		'
		'btnCompLoeschen
		'
		Me.btnCompLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnCompLoeschen.Location = New System.Drawing.Point(852, 267)
		Me.btnCompLoeschen.Name = "btnCompLoeschen"
		Me.btnCompLoeschen.Size = New System.Drawing.Size(120, 23)
		Me.btnCompLoeschen.TabIndex = 14
		Me.btnCompLoeschen.Text = "Delete"
		'
		'grdWorkord
		'
		Me.grdWorkord.CaptionVisible = False
		Me.grdWorkord.DataMember = ""
		Me.grdWorkord.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.grdWorkord.Location = New System.Drawing.Point(3, 3)
		Me.grdWorkord.Name = "grdWorkord"
		Me.grdWorkord.ReadOnly = True
		Me.grdWorkord.Size = New System.Drawing.Size(843, 287)
		Me.grdWorkord.TabIndex = 125
		'
		'tabLoan
		'
		Me.tabLoan.Controls.Add(Me.btnReturnShipper)
		Me.tabLoan.Controls.Add(Me.btnLoanBearbeiten)
		Me.tabLoan.Controls.Add(Me.grdLoaner)
		Me.tabLoan.Location = New System.Drawing.Point(4, 22)
		Me.tabLoan.Name = "tabLoan"
		Me.tabLoan.Size = New System.Drawing.Size(984, 303)
		Me.tabLoan.TabIndex = 2
		Me.tabLoan.Text = "Loaner"
		'
		'btnReturnShipper
		'
		Me.btnReturnShipper.Location = New System.Drawing.Point(848, 16)
		Me.btnReturnShipper.Name = "btnReturnShipper"
		Me.btnReturnShipper.Size = New System.Drawing.Size(128, 24)
		Me.btnReturnShipper.TabIndex = 130
		Me.btnReturnShipper.Text = "Print Return Shipper"
		'
		'btnLoanBearbeiten
		'
		Me.btnLoanBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnLoanBearbeiten.Location = New System.Drawing.Point(856, 266)
		Me.btnLoanBearbeiten.Name = "btnLoanBearbeiten"
		Me.btnLoanBearbeiten.Size = New System.Drawing.Size(120, 23)
		Me.btnLoanBearbeiten.TabIndex = 15
		Me.btnLoanBearbeiten.Text = "Edit"
		'
		'grdLoaner
		'
		Me.grdLoaner.CaptionVisible = False
		Me.grdLoaner.DataMember = ""
		Me.grdLoaner.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.grdLoaner.Location = New System.Drawing.Point(3, 3)
		Me.grdLoaner.Name = "grdLoaner"
		Me.grdLoaner.ReadOnly = True
		Me.grdLoaner.Size = New System.Drawing.Size(839, 286)
		Me.grdLoaner.TabIndex = 129
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.btnDiemNeu)
		Me.TabPage2.Controls.Add(Me.btnDiemBearbeiten)
		Me.TabPage2.Controls.Add(Me.btnDiemLoeschen)
		Me.TabPage2.Controls.Add(Me.grdDiem)
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(984, 303)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Per Diem/Flight"
		'
		'btnDiemNeu
		'
		Me.btnDiemNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnDiemNeu.Location = New System.Drawing.Point(852, 208)
		Me.btnDiemNeu.Name = "btnDiemNeu"
		Me.btnDiemNeu.Size = New System.Drawing.Size(120, 23)
		Me.btnDiemNeu.TabIndex = 16
		Me.btnDiemNeu.Text = "New"
		'
		'btnDiemBearbeiten
		'
		Me.btnDiemBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnDiemBearbeiten.Location = New System.Drawing.Point(852, 240)
		Me.btnDiemBearbeiten.Name = "btnDiemBearbeiten"
		Me.btnDiemBearbeiten.Size = New System.Drawing.Size(120, 23)
		Me.btnDiemBearbeiten.TabIndex = 17
		Me.btnDiemBearbeiten.Text = "Edit"
		'
		'btnDiemLoeschen
		'
		Me.btnDiemLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnDiemLoeschen.Location = New System.Drawing.Point(852, 272)
		Me.btnDiemLoeschen.Name = "btnDiemLoeschen"
		Me.btnDiemLoeschen.Size = New System.Drawing.Size(120, 23)
		Me.btnDiemLoeschen.TabIndex = 18
		Me.btnDiemLoeschen.Text = "Delete"
		'
		'grdDiem
		'
		Me.grdDiem.CaptionVisible = False
		Me.grdDiem.DataMember = ""
		Me.grdDiem.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.grdDiem.Location = New System.Drawing.Point(3, 3)
		Me.grdDiem.Name = "grdDiem"
		Me.grdDiem.ReadOnly = True
		Me.grdDiem.Size = New System.Drawing.Size(843, 292)
		Me.grdDiem.TabIndex = 120
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.btnEditStatus)
		Me.GroupBox1.Controls.Add(Me.btnChangeStatus)
		Me.GroupBox1.Location = New System.Drawing.Point(680, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(312, 108)
		Me.GroupBox1.TabIndex = 236
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Machine Status"
		'
		'btnEditStatus
		'
		Me.btnEditStatus.Location = New System.Drawing.Point(263, 46)
		Me.btnEditStatus.Name = "btnEditStatus"
		Me.btnEditStatus.Size = New System.Drawing.Size(43, 23)
		Me.btnEditStatus.TabIndex = 139
		Me.btnEditStatus.Text = "Edit"
		'
		'btnChangeStatus
		'
		Me.btnChangeStatus.Location = New System.Drawing.Point(263, 19)
		Me.btnChangeStatus.Name = "btnChangeStatus"
		Me.btnChangeStatus.Size = New System.Drawing.Size(43, 23)
		Me.btnChangeStatus.TabIndex = 137
		Me.btnChangeStatus.Text = "Add"
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(352, 8)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(100, 23)
		Me.Label4.TabIndex = 237
		Me.Label4.Text = "Machine"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(8, 146)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(61, 26)
		Me.Label5.TabIndex = 239
		Me.Label5.Text = "Open Issue" & vbCrLf & "(Machine)"
		'
		'txtOpenIssue
		'
		Me.txtOpenIssue.Location = New System.Drawing.Point(104, 143)
		Me.txtOpenIssue.Multiline = True
		Me.txtOpenIssue.Name = "txtOpenIssue"
		Me.txtOpenIssue.Size = New System.Drawing.Size(883, 140)
		Me.txtOpenIssue.TabIndex = 5
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(352, 88)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(88, 23)
		Me.Label6.TabIndex = 241
		Me.Label6.Text = "Downtime"
		'
		'txtDT
		'
		Me.txtDT.Location = New System.Drawing.Point(456, 88)
		Me.txtDT.Name = "txtDT"
		Me.txtDT.Size = New System.Drawing.Size(144, 20)
		Me.txtDT.TabIndex = 6
		'
		'btnServiceOrder
		'
		Me.btnServiceOrder.Location = New System.Drawing.Point(856, 114)
		Me.btnServiceOrder.Name = "btnServiceOrder"
		Me.btnServiceOrder.Size = New System.Drawing.Size(128, 23)
		Me.btnServiceOrder.TabIndex = 8
		Me.btnServiceOrder.Text = "Export Service Report"
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(8, 60)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(88, 24)
		Me.Label7.TabIndex = 243
		Me.Label7.Text = "Report Remark"
		'
		'txtReportRemark
		'
		Me.txtReportRemark.Location = New System.Drawing.Point(104, 60)
		Me.txtReportRemark.Multiline = True
		Me.txtReportRemark.Name = "txtReportRemark"
		Me.txtReportRemark.Size = New System.Drawing.Size(216, 73)
		Me.txtReportRemark.TabIndex = 242
		'
		'cboPriority
		'
		Me.cboPriority.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.cboPriority.DropDownWidth = 280
		Me.cboPriority.Location = New System.Drawing.Point(456, 112)
		Me.cboPriority.MaxDropDownItems = 20
		Me.cboPriority.Name = "cboPriority"
		Me.cboPriority.Size = New System.Drawing.Size(144, 21)
		Me.cboPriority.TabIndex = 244
		'
		'lblPRIORITY
		'
		Me.lblPRIORITY.Location = New System.Drawing.Point(352, 112)
		Me.lblPRIORITY.Name = "lblPRIORITY"
		Me.lblPRIORITY.Size = New System.Drawing.Size(100, 23)
		Me.lblPRIORITY.TabIndex = 245
		Me.lblPRIORITY.Text = "PRIORITY"
		'
		'grdUpDown
		'
		Me.grdUpDown.CaptionVisible = False
		Me.grdUpDown.DataMember = ""
		Me.grdUpDown.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.grdUpDown.Location = New System.Drawing.Point(686, 19)
		Me.grdUpDown.Name = "grdUpDown"
		Me.grdUpDown.ReadOnly = True
		Me.grdUpDown.Size = New System.Drawing.Size(249, 83)
		Me.grdUpDown.TabIndex = 138
		'
		'frmSO
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(996, 661)
		Me.Controls.Add(Me.cboPriority)
		Me.Controls.Add(Me.lblPRIORITY)
		Me.Controls.Add(Me.grdUpDown)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.txtReportRemark)
		Me.Controls.Add(Me.btnServiceOrder)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.txtDT)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txtOpenIssue)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.cboStatus)
		Me.Controls.Add(Me.lblStatus)
		Me.Controls.Add(Me.btnSpeichern)
		Me.Controls.Add(Me.btnAbbrechen)
		Me.Controls.Add(Me.cboOrder_type)
		Me.Controls.Add(Me.cboActivity)
		Me.Controls.Add(Me.txtMach)
		Me.Controls.Add(Me.txtOrder_n)
		Me.Controls.Add(Me.lblQUOTE_n)
		Me.Name = "frmSO"
		Me.Text = "frmSO"
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		CType(Me.grdWorkord, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabLoan.ResumeLayout(False)
		CType(Me.grdLoaner, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage2.ResumeLayout(False)
		CType(Me.grdDiem, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.grdUpDown, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
