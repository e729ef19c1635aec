<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderDetWork
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnSampNew = New System.Windows.Forms.Button
        Me.cboPriority_WD = New BriteVan.clsComboBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.cboAction = New System.Windows.Forms.ComboBox
        Me.cboEvent = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboProdLine = New System.Windows.Forms.ComboBox
        Me.cboRespeng = New System.Windows.Forms.ComboBox
        Me.chkOEM_Repair = New System.Windows.Forms.CheckBox
        Me.btnToCust = New System.Windows.Forms.Button
        Me.btnFromCust = New System.Windows.Forms.Button
        Me.lbldatein_d = New System.Windows.Forms.Label
        Me.txtdatein_d = New System.Windows.Forms.TextBox
        Me.lbldateout_d = New System.Windows.Forms.Label
        Me.txtdateout_d = New System.Windows.Forms.TextBox
        Me.lbldatestart_d = New System.Windows.Forms.Label
        Me.txtdatestart_d = New System.Windows.Forms.TextBox
        Me.lblProblem = New System.Windows.Forms.Label
        Me.txtProblem = New System.Windows.Forms.TextBox
        Me.lblSolution = New System.Windows.Forms.Label
        Me.txtSolution = New System.Windows.Forms.TextBox
        Me.lblDT = New System.Windows.Forms.Label
        Me.txtDT = New System.Windows.Forms.TextBox
        Me.lblPriority_WD = New System.Windows.Forms.Label
        Me.lblRespeng = New System.Windows.Forms.Label
        Me.lblOEM_REF = New System.Windows.Forms.Label
        Me.txtOEM_REF = New System.Windows.Forms.TextBox
        Me.lblOEM_QTY = New System.Windows.Forms.Label
        Me.txtOEM_QTY = New System.Windows.Forms.TextBox
        Me.lblfromCust_d = New System.Windows.Forms.Label
        Me.txtfromCust_d = New System.Windows.Forms.TextBox
        Me.txttoCust_d = New System.Windows.Forms.TextBox
        Me.lblOEM_in_d = New System.Windows.Forms.Label
        Me.txtOEM_in_d = New System.Windows.Forms.TextBox
        Me.txtOEM_out_d = New System.Windows.Forms.TextBox
        Me.lblPORef = New System.Windows.Forms.Label
        Me.txtPORef = New System.Windows.Forms.TextBox
        Me.lblProdLine = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnSelectToCopy = New System.Windows.Forms.Button
        Me.btnTransferToOrder = New System.Windows.Forms.Button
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
        Me.cboActivity = New BriteVan.clsComboBox
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblPart_n = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.lblSN = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.lblItemDesc = New System.Windows.Forms.Label
        Me.btnSystemConfig = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(872, 624)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 26
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(792, 624)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 25
        Me.btnAbbrechen.Text = "Cancel"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 64)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(976, 552)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnSampNew)
        Me.TabPage1.Controls.Add(Me.cboPriority_WD)
        Me.TabPage1.Controls.Add(Me.cboStatus)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.cboAction)
        Me.TabPage1.Controls.Add(Me.cboEvent)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.cboProdLine)
        Me.TabPage1.Controls.Add(Me.cboRespeng)
        Me.TabPage1.Controls.Add(Me.chkOEM_Repair)
        Me.TabPage1.Controls.Add(Me.btnToCust)
        Me.TabPage1.Controls.Add(Me.btnFromCust)
        Me.TabPage1.Controls.Add(Me.lbldatein_d)
        Me.TabPage1.Controls.Add(Me.txtdatein_d)
        Me.TabPage1.Controls.Add(Me.lbldateout_d)
        Me.TabPage1.Controls.Add(Me.txtdateout_d)
        Me.TabPage1.Controls.Add(Me.lbldatestart_d)
        Me.TabPage1.Controls.Add(Me.txtdatestart_d)
        Me.TabPage1.Controls.Add(Me.lblProblem)
        Me.TabPage1.Controls.Add(Me.txtProblem)
        Me.TabPage1.Controls.Add(Me.lblSolution)
        Me.TabPage1.Controls.Add(Me.txtSolution)
        Me.TabPage1.Controls.Add(Me.lblDT)
        Me.TabPage1.Controls.Add(Me.txtDT)
        Me.TabPage1.Controls.Add(Me.lblPriority_WD)
        Me.TabPage1.Controls.Add(Me.lblRespeng)
        Me.TabPage1.Controls.Add(Me.lblOEM_REF)
        Me.TabPage1.Controls.Add(Me.txtOEM_REF)
        Me.TabPage1.Controls.Add(Me.lblOEM_QTY)
        Me.TabPage1.Controls.Add(Me.txtOEM_QTY)
        Me.TabPage1.Controls.Add(Me.lblfromCust_d)
        Me.TabPage1.Controls.Add(Me.txtfromCust_d)
        Me.TabPage1.Controls.Add(Me.txttoCust_d)
        Me.TabPage1.Controls.Add(Me.lblOEM_in_d)
        Me.TabPage1.Controls.Add(Me.txtOEM_in_d)
        Me.TabPage1.Controls.Add(Me.txtOEM_out_d)
        Me.TabPage1.Controls.Add(Me.lblPORef)
        Me.TabPage1.Controls.Add(Me.txtPORef)
        Me.TabPage1.Controls.Add(Me.lblProdLine)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(968, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'btnSampNew
        '
        Me.btnSampNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSampNew.Location = New System.Drawing.Point(790, 8)
        Me.btnSampNew.Name = "btnSampNew"
        Me.btnSampNew.Size = New System.Drawing.Size(175, 23)
        Me.btnSampNew.TabIndex = 290
        Me.btnSampNew.Text = "Sample"
        '
        'cboPriority_WD
        '
        Me.cboPriority_WD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPriority_WD.DropDownWidth = 280
        Me.cboPriority_WD.Location = New System.Drawing.Point(120, 440)
        Me.cboPriority_WD.MaxDropDownItems = 20
        Me.cboPriority_WD.Name = "cboPriority_WD"
        Me.cboPriority_WD.Size = New System.Drawing.Size(168, 21)
        Me.cboPriority_WD.TabIndex = 289
        '
        'cboStatus
        '
        Me.cboStatus.DropDownWidth = 150
        Me.cboStatus.Location = New System.Drawing.Point(120, 360)
        Me.cboStatus.MaxDropDownItems = 20
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(168, 21)
        Me.cboStatus.TabIndex = 9
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(16, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblStatus.TabIndex = 288
        Me.lblStatus.Text = "Status"
        '
        'cboAction
        '
        Me.cboAction.DropDownWidth = 150
        Me.cboAction.Location = New System.Drawing.Point(120, 408)
        Me.cboAction.MaxDropDownItems = 20
        Me.cboAction.Name = "cboAction"
        Me.cboAction.Size = New System.Drawing.Size(168, 21)
        Me.cboAction.TabIndex = 13
        '
        'cboEvent
        '
        Me.cboEvent.DropDownWidth = 150
        Me.cboEvent.Location = New System.Drawing.Point(120, 384)
        Me.cboEvent.MaxDropDownItems = 20
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(168, 21)
        Me.cboEvent.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 408)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 283
        Me.Label4.Text = "Action"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 384)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 284
        Me.Label5.Text = "Event"
        '
        'cboProdLine
        '
        Me.cboProdLine.DropDownWidth = 150
        Me.cboProdLine.Location = New System.Drawing.Point(120, 464)
        Me.cboProdLine.MaxDropDownItems = 20
        Me.cboProdLine.Name = "cboProdLine"
        Me.cboProdLine.Size = New System.Drawing.Size(168, 21)
        Me.cboProdLine.TabIndex = 16
        '
        'cboRespeng
        '
        Me.cboRespeng.DropDownWidth = 150
        Me.cboRespeng.Location = New System.Drawing.Point(120, 488)
        Me.cboRespeng.MaxDropDownItems = 20
        Me.cboRespeng.Name = "cboRespeng"
        Me.cboRespeng.Size = New System.Drawing.Size(168, 21)
        Me.cboRespeng.TabIndex = 17
        '
        'chkOEM_Repair
        '
        Me.chkOEM_Repair.Enabled = False
        Me.chkOEM_Repair.Location = New System.Drawing.Point(656, 376)
        Me.chkOEM_Repair.Name = "chkOEM_Repair"
        Me.chkOEM_Repair.Size = New System.Drawing.Size(104, 24)
        Me.chkOEM_Repair.TabIndex = 18
        Me.chkOEM_Repair.Text = "OEM_Repair"
        '
        'btnToCust
        '
        Me.btnToCust.Location = New System.Drawing.Point(328, 400)
        Me.btnToCust.Name = "btnToCust"
        Me.btnToCust.Size = New System.Drawing.Size(80, 24)
        Me.btnToCust.TabIndex = 20
        Me.btnToCust.Text = "to Cust"
        '
        'btnFromCust
        '
        Me.btnFromCust.Location = New System.Drawing.Point(328, 376)
        Me.btnFromCust.Name = "btnFromCust"
        Me.btnFromCust.Size = New System.Drawing.Size(80, 24)
        Me.btnFromCust.TabIndex = 19
        Me.btnFromCust.Text = "from Cust"
        '
        'lbldatein_d
        '
        Me.lbldatein_d.Location = New System.Drawing.Point(656, 440)
        Me.lbldatein_d.Name = "lbldatein_d"
        Me.lbldatein_d.Size = New System.Drawing.Size(100, 23)
        Me.lbldatein_d.TabIndex = 231
        Me.lbldatein_d.Text = "datein_d"
        '
        'txtdatein_d
        '
        Me.txtdatein_d.Location = New System.Drawing.Point(760, 440)
        Me.txtdatein_d.Name = "txtdatein_d"
        Me.txtdatein_d.Size = New System.Drawing.Size(120, 20)
        Me.txtdatein_d.TabIndex = 10
        '
        'lbldateout_d
        '
        Me.lbldateout_d.Location = New System.Drawing.Point(656, 464)
        Me.lbldateout_d.Name = "lbldateout_d"
        Me.lbldateout_d.Size = New System.Drawing.Size(100, 23)
        Me.lbldateout_d.TabIndex = 233
        Me.lbldateout_d.Text = "dateout_d"
        '
        'txtdateout_d
        '
        Me.txtdateout_d.Location = New System.Drawing.Point(760, 464)
        Me.txtdateout_d.Name = "txtdateout_d"
        Me.txtdateout_d.Size = New System.Drawing.Size(120, 20)
        Me.txtdateout_d.TabIndex = 12
        '
        'lbldatestart_d
        '
        Me.lbldatestart_d.Location = New System.Drawing.Point(656, 488)
        Me.lbldatestart_d.Name = "lbldatestart_d"
        Me.lbldatestart_d.Size = New System.Drawing.Size(100, 23)
        Me.lbldatestart_d.TabIndex = 235
        Me.lbldatestart_d.Text = "datestart_d"
        '
        'txtdatestart_d
        '
        Me.txtdatestart_d.Location = New System.Drawing.Point(760, 488)
        Me.txtdatestart_d.Name = "txtdatestart_d"
        Me.txtdatestart_d.Size = New System.Drawing.Size(120, 20)
        Me.txtdatestart_d.TabIndex = 14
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
        Me.txtProblem.Size = New System.Drawing.Size(797, 96)
        Me.txtProblem.TabIndex = 7
        '
        'lblSolution
        '
        Me.lblSolution.Location = New System.Drawing.Point(8, 112)
        Me.lblSolution.Name = "lblSolution"
        Me.lblSolution.Size = New System.Drawing.Size(100, 23)
        Me.lblSolution.TabIndex = 239
        Me.lblSolution.Text = "Solution"
        '
        'txtSolution
        '
        Me.txtSolution.Location = New System.Drawing.Point(112, 112)
        Me.txtSolution.Multiline = True
        Me.txtSolution.Name = "txtSolution"
        Me.txtSolution.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSolution.Size = New System.Drawing.Size(797, 232)
        Me.txtSolution.TabIndex = 8
        '
        'lblDT
        '
        Me.lblDT.Location = New System.Drawing.Point(360, 456)
        Me.lblDT.Name = "lblDT"
        Me.lblDT.Size = New System.Drawing.Size(72, 23)
        Me.lblDT.TabIndex = 242
        Me.lblDT.Text = "DT"
        '
        'txtDT
        '
        Me.txtDT.Location = New System.Drawing.Point(432, 456)
        Me.txtDT.Name = "txtDT"
        Me.txtDT.Size = New System.Drawing.Size(96, 20)
        Me.txtDT.TabIndex = 22
        '
        'lblPriority_WD
        '
        Me.lblPriority_WD.Location = New System.Drawing.Point(16, 440)
        Me.lblPriority_WD.Name = "lblPriority_WD"
        Me.lblPriority_WD.Size = New System.Drawing.Size(100, 23)
        Me.lblPriority_WD.TabIndex = 244
        Me.lblPriority_WD.Text = "Priority_WD"
        '
        'lblRespeng
        '
        Me.lblRespeng.Location = New System.Drawing.Point(16, 488)
        Me.lblRespeng.Name = "lblRespeng"
        Me.lblRespeng.Size = New System.Drawing.Size(100, 23)
        Me.lblRespeng.TabIndex = 245
        Me.lblRespeng.Text = "Respeng"
        '
        'lblOEM_REF
        '
        Me.lblOEM_REF.Location = New System.Drawing.Point(536, 432)
        Me.lblOEM_REF.Name = "lblOEM_REF"
        Me.lblOEM_REF.Size = New System.Drawing.Size(100, 23)
        Me.lblOEM_REF.TabIndex = 246
        Me.lblOEM_REF.Text = "OEM_REF"
        '
        'txtOEM_REF
        '
        Me.txtOEM_REF.Location = New System.Drawing.Point(536, 456)
        Me.txtOEM_REF.MaxLength = 50
        Me.txtOEM_REF.Name = "txtOEM_REF"
        Me.txtOEM_REF.Size = New System.Drawing.Size(100, 20)
        Me.txtOEM_REF.TabIndex = 23
        '
        'lblOEM_QTY
        '
        Me.lblOEM_QTY.Location = New System.Drawing.Point(360, 432)
        Me.lblOEM_QTY.Name = "lblOEM_QTY"
        Me.lblOEM_QTY.Size = New System.Drawing.Size(72, 23)
        Me.lblOEM_QTY.TabIndex = 248
        Me.lblOEM_QTY.Text = "OEM_QTY"
        '
        'txtOEM_QTY
        '
        Me.txtOEM_QTY.Location = New System.Drawing.Point(432, 432)
        Me.txtOEM_QTY.Name = "txtOEM_QTY"
        Me.txtOEM_QTY.Size = New System.Drawing.Size(96, 20)
        Me.txtOEM_QTY.TabIndex = 21
        '
        'lblfromCust_d
        '
        Me.lblfromCust_d.Location = New System.Drawing.Point(432, 352)
        Me.lblfromCust_d.Name = "lblfromCust_d"
        Me.lblfromCust_d.Size = New System.Drawing.Size(100, 23)
        Me.lblfromCust_d.TabIndex = 250
        Me.lblfromCust_d.Text = "from/to Cust"
        '
        'txtfromCust_d
        '
        Me.txtfromCust_d.Enabled = False
        Me.txtfromCust_d.Location = New System.Drawing.Point(432, 376)
        Me.txtfromCust_d.Name = "txtfromCust_d"
        Me.txtfromCust_d.ReadOnly = True
        Me.txtfromCust_d.Size = New System.Drawing.Size(100, 20)
        Me.txtfromCust_d.TabIndex = 251
        Me.txtfromCust_d.TabStop = False
        '
        'txttoCust_d
        '
        Me.txttoCust_d.Enabled = False
        Me.txttoCust_d.Location = New System.Drawing.Point(432, 400)
        Me.txttoCust_d.Name = "txttoCust_d"
        Me.txttoCust_d.ReadOnly = True
        Me.txttoCust_d.Size = New System.Drawing.Size(100, 20)
        Me.txttoCust_d.TabIndex = 252
        Me.txttoCust_d.TabStop = False
        '
        'lblOEM_in_d
        '
        Me.lblOEM_in_d.Location = New System.Drawing.Point(544, 352)
        Me.lblOEM_in_d.Name = "lblOEM_in_d"
        Me.lblOEM_in_d.Size = New System.Drawing.Size(100, 23)
        Me.lblOEM_in_d.TabIndex = 253
        Me.lblOEM_in_d.Text = "to/fr OEM"
        '
        'txtOEM_in_d
        '
        Me.txtOEM_in_d.Enabled = False
        Me.txtOEM_in_d.Location = New System.Drawing.Point(536, 400)
        Me.txtOEM_in_d.Name = "txtOEM_in_d"
        Me.txtOEM_in_d.ReadOnly = True
        Me.txtOEM_in_d.Size = New System.Drawing.Size(100, 20)
        Me.txtOEM_in_d.TabIndex = 254
        Me.txtOEM_in_d.TabStop = False
        '
        'txtOEM_out_d
        '
        Me.txtOEM_out_d.Enabled = False
        Me.txtOEM_out_d.Location = New System.Drawing.Point(536, 376)
        Me.txtOEM_out_d.Name = "txtOEM_out_d"
        Me.txtOEM_out_d.ReadOnly = True
        Me.txtOEM_out_d.Size = New System.Drawing.Size(100, 20)
        Me.txtOEM_out_d.TabIndex = 255
        Me.txtOEM_out_d.TabStop = False
        '
        'lblPORef
        '
        Me.lblPORef.Location = New System.Drawing.Point(464, 488)
        Me.lblPORef.Name = "lblPORef"
        Me.lblPORef.Size = New System.Drawing.Size(56, 23)
        Me.lblPORef.TabIndex = 256
        Me.lblPORef.Text = "PORef"
        '
        'txtPORef
        '
        Me.txtPORef.Location = New System.Drawing.Point(536, 488)
        Me.txtPORef.MaxLength = 15
        Me.txtPORef.Name = "txtPORef"
        Me.txtPORef.Size = New System.Drawing.Size(100, 20)
        Me.txtPORef.TabIndex = 24
        '
        'lblProdLine
        '
        Me.lblProdLine.Location = New System.Drawing.Point(16, 464)
        Me.lblProdLine.Name = "lblProdLine"
        Me.lblProdLine.Size = New System.Drawing.Size(100, 23)
        Me.lblProdLine.TabIndex = 258
        Me.lblProdLine.Text = "ProdLine"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnSelectToCopy)
        Me.TabPage3.Controls.Add(Me.btnTransferToOrder)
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
        Me.TabPage3.Size = New System.Drawing.Size(968, 526)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Part/Time"
        '
        'btnSelectToCopy
        '
        Me.btnSelectToCopy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelectToCopy.Location = New System.Drawing.Point(8, 480)
        Me.btnSelectToCopy.Name = "btnSelectToCopy"
        Me.btnSelectToCopy.Size = New System.Drawing.Size(232, 23)
        Me.btnSelectToCopy.TabIndex = 114
        Me.btnSelectToCopy.Text = "Select to Copy to Order Details activate"
        '
        'btnTransferToOrder
        '
        Me.btnTransferToOrder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTransferToOrder.Location = New System.Drawing.Point(632, 480)
        Me.btnTransferToOrder.Name = "btnTransferToOrder"
        Me.btnTransferToOrder.Size = New System.Drawing.Size(232, 23)
        Me.btnTransferToOrder.TabIndex = 33
        Me.btnTransferToOrder.Text = "transfer to order details"
        '
        'btnTimeNeu
        '
        Me.btnTimeNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTimeNeu.Location = New System.Drawing.Point(744, 360)
        Me.btnTimeNeu.Name = "btnTimeNeu"
        Me.btnTimeNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnTimeNeu.TabIndex = 30
        Me.btnTimeNeu.Text = "New"
        '
        'btnTimeBearbeiten
        '
        Me.btnTimeBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTimeBearbeiten.Location = New System.Drawing.Point(744, 392)
        Me.btnTimeBearbeiten.Name = "btnTimeBearbeiten"
        Me.btnTimeBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnTimeBearbeiten.TabIndex = 31
        Me.btnTimeBearbeiten.Text = "Edit"
        '
        'btnTimeLoeschen
        '
        Me.btnTimeLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTimeLoeschen.Location = New System.Drawing.Point(744, 424)
        Me.btnTimeLoeschen.Name = "btnTimeLoeschen"
        Me.btnTimeLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnTimeLoeschen.TabIndex = 32
        Me.btnTimeLoeschen.Text = "Delete"
        '
        'btnPartNeu
        '
        Me.btnPartNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPartNeu.Location = New System.Drawing.Point(744, 120)
        Me.btnPartNeu.Name = "btnPartNeu"
        Me.btnPartNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnPartNeu.TabIndex = 27
        Me.btnPartNeu.Text = "New"
        '
        'btnPartBearbeiten
        '
        Me.btnPartBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPartBearbeiten.Location = New System.Drawing.Point(744, 152)
        Me.btnPartBearbeiten.Name = "btnPartBearbeiten"
        Me.btnPartBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnPartBearbeiten.TabIndex = 28
        Me.btnPartBearbeiten.Text = "Edit"
        '
        'btnPartLoeschen
        '
        Me.btnPartLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPartLoeschen.Location = New System.Drawing.Point(744, 184)
        Me.btnPartLoeschen.Name = "btnPartLoeschen"
        Me.btnPartLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnPartLoeschen.TabIndex = 29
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
        Me.grdTime.Size = New System.Drawing.Size(728, 216)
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
        Me.grdPart.Size = New System.Drawing.Size(728, 184)
        Me.grdPart.TabIndex = 110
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
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(832, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 275
        Me.Label3.Text = "Activity"
        '
        'lblPart_n
        '
        Me.lblPart_n.Location = New System.Drawing.Point(96, 8)
        Me.lblPart_n.Name = "lblPart_n"
        Me.lblPart_n.Size = New System.Drawing.Size(100, 23)
        Me.lblPart_n.TabIndex = 271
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
        Me.lblSN.TabIndex = 273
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
        'lblItemDesc
        '
        Me.lblItemDesc.Location = New System.Drawing.Point(200, 8)
        Me.lblItemDesc.Name = "lblItemDesc"
        Me.lblItemDesc.Size = New System.Drawing.Size(100, 23)
        Me.lblItemDesc.TabIndex = 270
        Me.lblItemDesc.Text = "ItemDesc"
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
        'frmOrderDetWork
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnSystemConfig)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPart_n)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblItemDesc)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Name = "frmOrderDetWork"
        Me.Text = "Workorder_Det/ Component"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSampNew As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cboProdLine As System.Windows.Forms.ComboBox
    Friend WithEvents cboRespeng As System.Windows.Forms.ComboBox
    Friend WithEvents chkOEM_Repair As System.Windows.Forms.CheckBox
    Friend WithEvents lbldatein_d As System.Windows.Forms.Label
    Friend WithEvents txtdatein_d As System.Windows.Forms.TextBox
    Friend WithEvents lbldateout_d As System.Windows.Forms.Label
    Friend WithEvents txtdateout_d As System.Windows.Forms.TextBox
    Friend WithEvents lbldatestart_d As System.Windows.Forms.Label
    Friend WithEvents txtdatestart_d As System.Windows.Forms.TextBox
    Friend WithEvents lblProblem As System.Windows.Forms.Label
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents lblSolution As System.Windows.Forms.Label
    Friend WithEvents txtSolution As System.Windows.Forms.TextBox
    Friend WithEvents lblDT As System.Windows.Forms.Label
    Friend WithEvents txtDT As System.Windows.Forms.TextBox
    Friend WithEvents lblPriority_WD As System.Windows.Forms.Label
    Friend WithEvents lblRespeng As System.Windows.Forms.Label
    Friend WithEvents lblOEM_REF As System.Windows.Forms.Label
    Friend WithEvents txtOEM_REF As System.Windows.Forms.TextBox
    Friend WithEvents lblOEM_QTY As System.Windows.Forms.Label
    Friend WithEvents txtOEM_QTY As System.Windows.Forms.TextBox
    Friend WithEvents lblfromCust_d As System.Windows.Forms.Label
    Friend WithEvents txtfromCust_d As System.Windows.Forms.TextBox
    Friend WithEvents txttoCust_d As System.Windows.Forms.TextBox
    Friend WithEvents lblOEM_in_d As System.Windows.Forms.Label
    Friend WithEvents txtOEM_in_d As System.Windows.Forms.TextBox
    Friend WithEvents txtOEM_out_d As System.Windows.Forms.TextBox
    Friend WithEvents lblPORef As System.Windows.Forms.Label
    Friend WithEvents txtPORef As System.Windows.Forms.TextBox
    Friend WithEvents lblProdLine As System.Windows.Forms.Label
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPart_n As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents lblItemDesc As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cboAction As System.Windows.Forms.ComboBox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSystemConfig As System.Windows.Forms.Button
    Friend WithEvents grdPart As BriteVan.clsDatagrid
    Friend WithEvents grdTime As BriteVan.clsDatagrid
    Friend WithEvents btnPartNeu As System.Windows.Forms.Button
    Friend WithEvents btnPartBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnPartLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnTimeNeu As System.Windows.Forms.Button
    Friend WithEvents btnTimeBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnTimeLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnToCust As System.Windows.Forms.Button
    Friend WithEvents btnFromCust As System.Windows.Forms.Button
    Friend WithEvents btnTransferToOrder As System.Windows.Forms.Button
    Friend WithEvents btnSelectToCopy As System.Windows.Forms.Button
    Friend WithEvents cboPriority_WD As BriteVan.clsComboBox
End Class
