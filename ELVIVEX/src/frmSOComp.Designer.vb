<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSOComp
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cboActivity = New BriteVan.clsComboBox
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblPart_n = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.lblSN = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.lblItem_desc = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cboPriority_WD = New BriteVan.clsComboBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.cboAction = New System.Windows.Forms.ComboBox
        Me.cboEvent = New System.Windows.Forms.ComboBox
        Me.lblProblem = New System.Windows.Forms.Label
        Me.txtProblem = New System.Windows.Forms.TextBox
        Me.lblSolution = New System.Windows.Forms.Label
        Me.txtSolution = New System.Windows.Forms.TextBox
        Me.lblPriority_WD = New System.Windows.Forms.Label
        Me.lblRespeng = New System.Windows.Forms.Label
        Me.lblProdLine = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnTimeNeu = New System.Windows.Forms.Button
        Me.btnTimeBearbeiten = New System.Windows.Forms.Button
        Me.btnTimeLoeschen = New System.Windows.Forms.Button
        Me.btnPartNeu = New System.Windows.Forms.Button
        Me.btnPartBearbeiten = New System.Windows.Forms.Button
        Me.btnPartLoeschen = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.grdTime = New BriteVan.clsDatagrid(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.grdPart = New BriteVan.clsDatagrid(Me.components)
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnSystemConfig = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Location = New System.Drawing.Point(832, 32)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(40, 21)
        Me.cboActivity.TabIndex = 5
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(200, 32)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(520, 20)
        Me.txtItemDesc.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(832, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 283
        Me.Label3.Text = "Activity"
        '
        'lblPart_n
        '
        Me.lblPart_n.Location = New System.Drawing.Point(96, 8)
        Me.lblPart_n.Name = "lblPart_n"
        Me.lblPart_n.Size = New System.Drawing.Size(100, 23)
        Me.lblPart_n.TabIndex = 279
        Me.lblPart_n.Text = "Component"
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(96, 32)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(100, 20)
        Me.txtPart_n.TabIndex = 2
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(728, 8)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(48, 23)
        Me.lblSN.TabIndex = 281
        Me.lblSN.Text = "SN"
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(728, 32)
        Me.txtSN.MaxLength = 20
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(100, 20)
        Me.txtSN.TabIndex = 4
        '
        'lblItem_desc
        '
        Me.lblItem_desc.Location = New System.Drawing.Point(200, 8)
        Me.lblItem_desc.Name = "lblItem_desc"
        Me.lblItem_desc.Size = New System.Drawing.Size(100, 23)
        Me.lblItem_desc.TabIndex = 278
        Me.lblItem_desc.Text = "Item_desc"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 64)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(992, 552)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cboPriority_WD)
        Me.TabPage1.Controls.Add(Me.cboStatus)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.cboAction)
        Me.TabPage1.Controls.Add(Me.cboEvent)
        Me.TabPage1.Controls.Add(Me.lblProblem)
        Me.TabPage1.Controls.Add(Me.txtProblem)
        Me.TabPage1.Controls.Add(Me.lblSolution)
        Me.TabPage1.Controls.Add(Me.txtSolution)
        Me.TabPage1.Controls.Add(Me.lblPriority_WD)
        Me.TabPage1.Controls.Add(Me.lblRespeng)
        Me.TabPage1.Controls.Add(Me.lblProdLine)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(984, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'cboPriority_WD
        '
        Me.cboPriority_WD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPriority_WD.DropDownWidth = 230
        Me.cboPriority_WD.Location = New System.Drawing.Point(112, 448)
        Me.cboPriority_WD.MaxDropDownItems = 20
        Me.cboPriority_WD.Name = "cboPriority_WD"
        Me.cboPriority_WD.Size = New System.Drawing.Size(168, 21)
        Me.cboPriority_WD.TabIndex = 281
        '
        'cboStatus
        '
        Me.cboStatus.DropDownWidth = 150
        Me.cboStatus.Location = New System.Drawing.Point(112, 424)
        Me.cboStatus.MaxDropDownItems = 20
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(168, 21)
        Me.cboStatus.TabIndex = 9
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 424)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblStatus.TabIndex = 280
        Me.lblStatus.Text = "Status"
        '
        'cboAction
        '
        Me.cboAction.DropDownWidth = 150
        Me.cboAction.Location = New System.Drawing.Point(112, 496)
        Me.cboAction.MaxDropDownItems = 20
        Me.cboAction.Name = "cboAction"
        Me.cboAction.Size = New System.Drawing.Size(168, 21)
        Me.cboAction.TabIndex = 12
        '
        'cboEvent
        '
        Me.cboEvent.DropDownWidth = 150
        Me.cboEvent.Location = New System.Drawing.Point(112, 472)
        Me.cboEvent.MaxDropDownItems = 20
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(168, 21)
        Me.cboEvent.TabIndex = 11
        '
        'lblProblem
        '
        Me.lblProblem.Location = New System.Drawing.Point(8, 8)
        Me.lblProblem.Name = "lblProblem"
        Me.lblProblem.Size = New System.Drawing.Size(100, 23)
        Me.lblProblem.TabIndex = 237
        Me.lblProblem.Text = "Problem"
        '
        'txtProblem
        '
        Me.txtProblem.Location = New System.Drawing.Point(112, 8)
        Me.txtProblem.Multiline = True
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProblem.Size = New System.Drawing.Size(672, 184)
        Me.txtProblem.TabIndex = 7
        '
        'lblSolution
        '
        Me.lblSolution.Location = New System.Drawing.Point(8, 200)
        Me.lblSolution.Name = "lblSolution"
        Me.lblSolution.Size = New System.Drawing.Size(100, 23)
        Me.lblSolution.TabIndex = 239
        Me.lblSolution.Text = "Solution"
        '
        'txtSolution
        '
        Me.txtSolution.Location = New System.Drawing.Point(112, 200)
        Me.txtSolution.Multiline = True
        Me.txtSolution.Name = "txtSolution"
        Me.txtSolution.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSolution.Size = New System.Drawing.Size(672, 216)
        Me.txtSolution.TabIndex = 8
        '
        'lblPriority_WD
        '
        Me.lblPriority_WD.Location = New System.Drawing.Point(8, 448)
        Me.lblPriority_WD.Name = "lblPriority_WD"
        Me.lblPriority_WD.Size = New System.Drawing.Size(100, 23)
        Me.lblPriority_WD.TabIndex = 244
        Me.lblPriority_WD.Text = "Priority_WD"
        '
        'lblRespeng
        '
        Me.lblRespeng.Location = New System.Drawing.Point(8, 496)
        Me.lblRespeng.Name = "lblRespeng"
        Me.lblRespeng.Size = New System.Drawing.Size(100, 23)
        Me.lblRespeng.TabIndex = 245
        Me.lblRespeng.Text = "Action"
        '
        'lblProdLine
        '
        Me.lblProdLine.Location = New System.Drawing.Point(8, 472)
        Me.lblProdLine.Name = "lblProdLine"
        Me.lblProdLine.Size = New System.Drawing.Size(100, 23)
        Me.lblProdLine.TabIndex = 258
        Me.lblProdLine.Text = "Event"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnTimeNeu)
        Me.TabPage3.Controls.Add(Me.btnTimeBearbeiten)
        Me.TabPage3.Controls.Add(Me.btnTimeLoeschen)
        Me.TabPage3.Controls.Add(Me.btnPartNeu)
        Me.TabPage3.Controls.Add(Me.btnPartBearbeiten)
        Me.TabPage3.Controls.Add(Me.btnPartLoeschen)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.grdTime)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.grdPart)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(984, 526)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Part/Time"
        Me.TabPage3.Visible = False
        '
        'btnTimeNeu
        '
        Me.btnTimeNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTimeNeu.Location = New System.Drawing.Point(848, 360)
        Me.btnTimeNeu.Name = "btnTimeNeu"
        Me.btnTimeNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnTimeNeu.TabIndex = 18
        Me.btnTimeNeu.Text = "New"
        '
        'btnTimeBearbeiten
        '
        Me.btnTimeBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTimeBearbeiten.Location = New System.Drawing.Point(848, 392)
        Me.btnTimeBearbeiten.Name = "btnTimeBearbeiten"
        Me.btnTimeBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnTimeBearbeiten.TabIndex = 19
        Me.btnTimeBearbeiten.Text = "Edit"
        '
        'btnTimeLoeschen
        '
        Me.btnTimeLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTimeLoeschen.Location = New System.Drawing.Point(848, 424)
        Me.btnTimeLoeschen.Name = "btnTimeLoeschen"
        Me.btnTimeLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnTimeLoeschen.TabIndex = 20
        Me.btnTimeLoeschen.Text = "Delete"
        '
        'btnPartNeu
        '
        Me.btnPartNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPartNeu.Location = New System.Drawing.Point(848, 120)
        Me.btnPartNeu.Name = "btnPartNeu"
        Me.btnPartNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnPartNeu.TabIndex = 15
        Me.btnPartNeu.Text = "New"
        '
        'btnPartBearbeiten
        '
        Me.btnPartBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPartBearbeiten.Location = New System.Drawing.Point(848, 152)
        Me.btnPartBearbeiten.Name = "btnPartBearbeiten"
        Me.btnPartBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnPartBearbeiten.TabIndex = 16
        Me.btnPartBearbeiten.Text = "Edit"
        '
        'btnPartLoeschen
        '
        Me.btnPartLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPartLoeschen.Location = New System.Drawing.Point(848, 184)
        Me.btnPartLoeschen.Name = "btnPartLoeschen"
        Me.btnPartLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnPartLoeschen.TabIndex = 17
        Me.btnPartLoeschen.Text = "Delete"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Time"
        '
        'grdTime
        '
        Me.grdTime.CaptionVisible = False
        Me.grdTime.DataMember = ""
        Me.grdTime.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdTime.Location = New System.Drawing.Point(8, 232)
        Me.grdTime.Name = "grdTime"
        Me.grdTime.ReadOnly = True
        Me.grdTime.Size = New System.Drawing.Size(832, 216)
        Me.grdTime.TabIndex = 112
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 111
        Me.Label8.Text = "Parts"
        '
        'grdPart
        '
        Me.grdPart.CaptionVisible = False
        Me.grdPart.DataMember = ""
        Me.grdPart.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdPart.Location = New System.Drawing.Point(8, 24)
        Me.grdPart.Name = "grdPart"
        Me.grdPart.ReadOnly = True
        Me.grdPart.Size = New System.Drawing.Size(832, 184)
        Me.grdPart.TabIndex = 110
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(904, 624)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 14
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(824, 624)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 13
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnSystemConfig
        '
        Me.btnSystemConfig.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSystemConfig.Location = New System.Drawing.Point(8, 16)
        Me.btnSystemConfig.Name = "btnSystemConfig"
        Me.btnSystemConfig.Size = New System.Drawing.Size(80, 23)
        Me.btnSystemConfig.TabIndex = 1
        Me.btnSystemConfig.Text = "Item"
        '
        'frmSOComp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1021, 656)
        Me.Controls.Add(Me.btnSystemConfig)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPart_n)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblItem_desc)
        Me.Name = "frmSOComp"
        Me.Text = "frmSOComp"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPart_n As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents lblItem_desc As System.Windows.Forms.Label


    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage


    Friend WithEvents lblProblem As System.Windows.Forms.Label
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents lblSolution As System.Windows.Forms.Label
    Friend WithEvents txtSolution As System.Windows.Forms.TextBox
    Friend WithEvents lblPriority_WD As System.Windows.Forms.Label
    Friend WithEvents lblRespeng As System.Windows.Forms.Label

    Friend WithEvents lblProdLine As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cboAction As System.Windows.Forms.ComboBox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents grdTime As BriteVan.clsDatagrid
    Friend WithEvents grdPart As BriteVan.clsDatagrid
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents btnTimeNeu As System.Windows.Forms.Button
    Friend WithEvents btnTimeBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnTimeLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnPartBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnPartLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnPartNeu As System.Windows.Forms.Button
    Friend WithEvents btnSystemConfig As System.Windows.Forms.Button
    Friend WithEvents cboPriority_WD As BriteVan.clsComboBox
End Class
