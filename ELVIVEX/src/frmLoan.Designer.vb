Partial Public Class frmLoan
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
    Friend WithEvents lblLOAN_n As System.Windows.Forms.Label
    Friend WithEvents txtLOAN_n As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabPart As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents txtBin As System.Windows.Forms.TextBox
    Friend WithEvents lblBin As System.Windows.Forms.Label
    Friend WithEvents lblPlace As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtPopUp As System.Windows.Forms.TextBox
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents txtReceiveInstruction As System.Windows.Forms.TextBox
    Friend WithEvents lblPopUp As System.Windows.Forms.Label
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents lblReceiveInstruction As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBoxWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxLength As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxHeight As System.Windows.Forms.TextBox
    Friend WithEvents lblBoxWeight As System.Windows.Forms.Label
    Friend WithEvents lblBoxLength As System.Windows.Forms.Label
    Friend WithEvents lblBoxWidth As System.Windows.Forms.Label
    Friend WithEvents lblBoxHeight As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCostUSD As System.Windows.Forms.TextBox
    Friend WithEvents txtCostEUR As System.Windows.Forms.TextBox
    Friend WithEvents txtInvType As System.Windows.Forms.TextBox
    Friend WithEvents lblCostUSD As System.Windows.Forms.Label
    Friend WithEvents lblCostEUR As System.Windows.Forms.Label
    Friend WithEvents lblInvType As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents lblDescDetail As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grdLoaner As BriteVan.clsDatagrid
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grdLoanerDeli As BriteVan.clsDatagrid
    Friend WithEvents grdWorkorderDet As BriteVan.clsDatagrid
    Friend WithEvents grdDeliRep As BriteVan.clsDatagrid
    Friend WithEvents grdLoanKit As BriteVan.clsDatagrid
    Friend WithEvents grdRec As BriteVan.clsDatagrid
    Friend WithEvents grdUsedWhere As BriteVan.clsDatagrid
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtDescDetail As System.Windows.Forms.TextBox
    Friend WithEvents cboVend As System.Windows.Forms.ComboBox
    Friend WithEvents lblKD_NR As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintLabel As System.Windows.Forms.Button
    Friend WithEvents btnLoan_n As System.Windows.Forms.Button
    Friend WithEvents txtOEM_Ref_n As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblLOAN_n = New System.Windows.Forms.Label
        Me.txtLOAN_n = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabPart = New System.Windows.Forms.TabPage
        Me.btnPrintLabel = New System.Windows.Forms.Button
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtPlace = New System.Windows.Forms.TextBox
        Me.txtDescDetail = New System.Windows.Forms.TextBox
        Me.lblDescDetail = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtCostUSD = New System.Windows.Forms.TextBox
        Me.txtCostEUR = New System.Windows.Forms.TextBox
        Me.txtInvType = New System.Windows.Forms.TextBox
        Me.lblCostUSD = New System.Windows.Forms.Label
        Me.lblCostEUR = New System.Windows.Forms.Label
        Me.lblInvType = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtBoxWeight = New System.Windows.Forms.TextBox
        Me.txtBoxLength = New System.Windows.Forms.TextBox
        Me.txtBoxWidth = New System.Windows.Forms.TextBox
        Me.txtBoxHeight = New System.Windows.Forms.TextBox
        Me.lblBoxWeight = New System.Windows.Forms.Label
        Me.lblBoxLength = New System.Windows.Forms.Label
        Me.lblBoxWidth = New System.Windows.Forms.Label
        Me.lblBoxHeight = New System.Windows.Forms.Label
        Me.txtPopUp = New System.Windows.Forms.TextBox
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.txtReceiveInstruction = New System.Windows.Forms.TextBox
        Me.lblPopUp = New System.Windows.Forms.Label
        Me.lblMemo = New System.Windows.Forms.Label
        Me.lblReceiveInstruction = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.txtBin = New System.Windows.Forms.TextBox
        Me.lblSN = New System.Windows.Forms.Label
        Me.lblBin = New System.Windows.Forms.Label
        Me.lblPlace = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblKD_NR = New System.Windows.Forms.Label
        Me.cboVend = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.grdRec = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.grdLoanerDeli = New BriteVan.clsDatagrid(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.grdLoaner = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.grdDeliRep = New BriteVan.clsDatagrid(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.grdWorkorderDet = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grdLoanKit = New BriteVan.clsDatagrid(Me.components)
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.grdUsedWhere = New BriteVan.clsDatagrid(Me.components)
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnLoan_n = New System.Windows.Forms.Button
        Me.txtOEM_Ref_n = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.tabPart.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.grdRec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.grdLoanerDeli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLoaner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdDeliRep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdWorkorderDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.grdLoanKit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.grdUsedWhere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblLOAN_n
        '
        Me.lblLOAN_n.Location = New System.Drawing.Point(9, 11)
        Me.lblLOAN_n.Name = "lblLOAN_n"
        Me.lblLOAN_n.Size = New System.Drawing.Size(100, 23)
        Me.lblLOAN_n.TabIndex = 4
        Me.lblLOAN_n.Text = "LOAN_n"
        '
        'txtLOAN_n
        '
        Me.txtLOAN_n.Location = New System.Drawing.Point(67, 8)
        Me.txtLOAN_n.MaxLength = 25
        Me.txtLOAN_n.Name = "txtLOAN_n"
        Me.txtLOAN_n.ReadOnly = True
        Me.txtLOAN_n.Size = New System.Drawing.Size(143, 20)
        Me.txtLOAN_n.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabPart)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(8, 64)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 552)
        Me.TabControl1.TabIndex = 5
        '
        'tabPart
        '
        Me.tabPart.Controls.Add(Me.txtOEM_Ref_n)
        Me.tabPart.Controls.Add(Me.Label4)
        Me.tabPart.Controls.Add(Me.btnPrintLabel)
        Me.tabPart.Controls.Add(Me.txtStatus)
        Me.tabPart.Controls.Add(Me.txtPlace)
        Me.tabPart.Controls.Add(Me.txtDescDetail)
        Me.tabPart.Controls.Add(Me.lblDescDetail)
        Me.tabPart.Controls.Add(Me.GroupBox2)
        Me.tabPart.Controls.Add(Me.GroupBox1)
        Me.tabPart.Controls.Add(Me.txtPopUp)
        Me.tabPart.Controls.Add(Me.txtMemo)
        Me.tabPart.Controls.Add(Me.txtReceiveInstruction)
        Me.tabPart.Controls.Add(Me.lblPopUp)
        Me.tabPart.Controls.Add(Me.lblMemo)
        Me.tabPart.Controls.Add(Me.lblReceiveInstruction)
        Me.tabPart.Controls.Add(Me.txtSN)
        Me.tabPart.Controls.Add(Me.txtBin)
        Me.tabPart.Controls.Add(Me.lblSN)
        Me.tabPart.Controls.Add(Me.lblBin)
        Me.tabPart.Controls.Add(Me.lblPlace)
        Me.tabPart.Controls.Add(Me.lblStatus)
        Me.tabPart.Controls.Add(Me.lblKD_NR)
        Me.tabPart.Controls.Add(Me.cboVend)
        Me.tabPart.Location = New System.Drawing.Point(4, 22)
        Me.tabPart.Name = "tabPart"
        Me.tabPart.Size = New System.Drawing.Size(960, 526)
        Me.tabPart.TabIndex = 0
        Me.tabPart.Text = "XLPart"
        '
        'btnPrintLabel
        '
        Me.btnPrintLabel.Location = New System.Drawing.Point(760, 168)
        Me.btnPrintLabel.Name = "btnPrintLabel"
        Me.btnPrintLabel.Size = New System.Drawing.Size(192, 56)
        Me.btnPrintLabel.TabIndex = 219
        Me.btnPrintLabel.Text = "Print Label"
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(112, 360)
        Me.txtStatus.MaxLength = 50
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(240, 20)
        Me.txtStatus.TabIndex = 13
        '
        'txtPlace
        '
        Me.txtPlace.Location = New System.Drawing.Point(112, 64)
        Me.txtPlace.MaxLength = 25
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.ReadOnly = True
        Me.txtPlace.Size = New System.Drawing.Size(240, 20)
        Me.txtPlace.TabIndex = 9
        '
        'txtDescDetail
        '
        Me.txtDescDetail.Location = New System.Drawing.Point(112, 88)
        Me.txtDescDetail.MaxLength = 250
        Me.txtDescDetail.Multiline = True
        Me.txtDescDetail.Name = "txtDescDetail"
        Me.txtDescDetail.Size = New System.Drawing.Size(240, 128)
        Me.txtDescDetail.TabIndex = 10
        '
        'lblDescDetail
        '
        Me.lblDescDetail.Location = New System.Drawing.Point(8, 88)
        Me.lblDescDetail.Name = "lblDescDetail"
        Me.lblDescDetail.Size = New System.Drawing.Size(100, 23)
        Me.lblDescDetail.TabIndex = 84
        Me.lblDescDetail.Text = "DescDetail"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCostUSD)
        Me.GroupBox2.Controls.Add(Me.txtCostEUR)
        Me.GroupBox2.Controls.Add(Me.txtInvType)
        Me.GroupBox2.Controls.Add(Me.lblCostUSD)
        Me.GroupBox2.Controls.Add(Me.lblCostEUR)
        Me.GroupBox2.Controls.Add(Me.lblInvType)
        Me.GroupBox2.Location = New System.Drawing.Point(760, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 136)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Inventory Status"
        '
        'txtCostUSD
        '
        Me.txtCostUSD.Location = New System.Drawing.Point(88, 41)
        Me.txtCostUSD.Name = "txtCostUSD"
        Me.txtCostUSD.Size = New System.Drawing.Size(72, 20)
        Me.txtCostUSD.TabIndex = 21
        '
        'txtCostEUR
        '
        Me.txtCostEUR.Location = New System.Drawing.Point(88, 65)
        Me.txtCostEUR.Name = "txtCostEUR"
        Me.txtCostEUR.Size = New System.Drawing.Size(72, 20)
        Me.txtCostEUR.TabIndex = 22
        '
        'txtInvType
        '
        Me.txtInvType.Location = New System.Drawing.Point(88, 89)
        Me.txtInvType.MaxLength = 2
        Me.txtInvType.Name = "txtInvType"
        Me.txtInvType.Size = New System.Drawing.Size(72, 20)
        Me.txtInvType.TabIndex = 23
        '
        'lblCostUSD
        '
        Me.lblCostUSD.Location = New System.Drawing.Point(16, 41)
        Me.lblCostUSD.Name = "lblCostUSD"
        Me.lblCostUSD.Size = New System.Drawing.Size(58, 23)
        Me.lblCostUSD.TabIndex = 66
        Me.lblCostUSD.Text = "CostUSD"
        '
        'lblCostEUR
        '
        Me.lblCostEUR.Location = New System.Drawing.Point(16, 65)
        Me.lblCostEUR.Name = "lblCostEUR"
        Me.lblCostEUR.Size = New System.Drawing.Size(58, 23)
        Me.lblCostEUR.TabIndex = 68
        Me.lblCostEUR.Text = "CostEUR"
        '
        'lblInvType
        '
        Me.lblInvType.Location = New System.Drawing.Point(16, 89)
        Me.lblInvType.Name = "lblInvType"
        Me.lblInvType.Size = New System.Drawing.Size(58, 23)
        Me.lblInvType.TabIndex = 70
        Me.lblInvType.Text = "InvType"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBoxWeight)
        Me.GroupBox1.Controls.Add(Me.txtBoxLength)
        Me.GroupBox1.Controls.Add(Me.txtBoxWidth)
        Me.GroupBox1.Controls.Add(Me.txtBoxHeight)
        Me.GroupBox1.Controls.Add(Me.lblBoxWeight)
        Me.GroupBox1.Controls.Add(Me.lblBoxLength)
        Me.GroupBox1.Controls.Add(Me.lblBoxWidth)
        Me.GroupBox1.Controls.Add(Me.lblBoxHeight)
        Me.GroupBox1.Location = New System.Drawing.Point(384, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 136)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Shipping Info"
        '
        'txtBoxWeight
        '
        Me.txtBoxWeight.Location = New System.Drawing.Point(104, 24)
        Me.txtBoxWeight.Name = "txtBoxWeight"
        Me.txtBoxWeight.Size = New System.Drawing.Size(100, 20)
        Me.txtBoxWeight.TabIndex = 16
        '
        'txtBoxLength
        '
        Me.txtBoxLength.Location = New System.Drawing.Point(104, 48)
        Me.txtBoxLength.Name = "txtBoxLength"
        Me.txtBoxLength.Size = New System.Drawing.Size(100, 20)
        Me.txtBoxLength.TabIndex = 17
        '
        'txtBoxWidth
        '
        Me.txtBoxWidth.Location = New System.Drawing.Point(104, 72)
        Me.txtBoxWidth.Name = "txtBoxWidth"
        Me.txtBoxWidth.Size = New System.Drawing.Size(100, 20)
        Me.txtBoxWidth.TabIndex = 18
        '
        'txtBoxHeight
        '
        Me.txtBoxHeight.Location = New System.Drawing.Point(104, 96)
        Me.txtBoxHeight.Name = "txtBoxHeight"
        Me.txtBoxHeight.Size = New System.Drawing.Size(100, 20)
        Me.txtBoxHeight.TabIndex = 19
        '
        'lblBoxWeight
        '
        Me.lblBoxWeight.Location = New System.Drawing.Point(8, 24)
        Me.lblBoxWeight.Name = "lblBoxWeight"
        Me.lblBoxWeight.Size = New System.Drawing.Size(100, 23)
        Me.lblBoxWeight.TabIndex = 74
        Me.lblBoxWeight.Text = "BoxWeight"
        '
        'lblBoxLength
        '
        Me.lblBoxLength.Location = New System.Drawing.Point(8, 48)
        Me.lblBoxLength.Name = "lblBoxLength"
        Me.lblBoxLength.Size = New System.Drawing.Size(100, 23)
        Me.lblBoxLength.TabIndex = 76
        Me.lblBoxLength.Text = "BoxLength"
        '
        'lblBoxWidth
        '
        Me.lblBoxWidth.Location = New System.Drawing.Point(8, 72)
        Me.lblBoxWidth.Name = "lblBoxWidth"
        Me.lblBoxWidth.Size = New System.Drawing.Size(100, 23)
        Me.lblBoxWidth.TabIndex = 78
        Me.lblBoxWidth.Text = "BoxWidth"
        '
        'lblBoxHeight
        '
        Me.lblBoxHeight.Location = New System.Drawing.Point(8, 96)
        Me.lblBoxHeight.Name = "lblBoxHeight"
        Me.lblBoxHeight.Size = New System.Drawing.Size(100, 23)
        Me.lblBoxHeight.TabIndex = 80
        Me.lblBoxHeight.Text = "BoxHeight"
        '
        'txtPopUp
        '
        Me.txtPopUp.Location = New System.Drawing.Point(472, 24)
        Me.txtPopUp.MaxLength = 250
        Me.txtPopUp.Multiline = True
        Me.txtPopUp.Name = "txtPopUp"
        Me.txtPopUp.Size = New System.Drawing.Size(240, 120)
        Me.txtPopUp.TabIndex = 7
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(112, 224)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(240, 128)
        Me.txtMemo.TabIndex = 12
        '
        'txtReceiveInstruction
        '
        Me.txtReceiveInstruction.Location = New System.Drawing.Point(472, 152)
        Me.txtReceiveInstruction.MaxLength = 250
        Me.txtReceiveInstruction.Multiline = True
        Me.txtReceiveInstruction.Name = "txtReceiveInstruction"
        Me.txtReceiveInstruction.Size = New System.Drawing.Size(240, 72)
        Me.txtReceiveInstruction.TabIndex = 11
        '
        'lblPopUp
        '
        Me.lblPopUp.Location = New System.Drawing.Point(376, 24)
        Me.lblPopUp.Name = "lblPopUp"
        Me.lblPopUp.Size = New System.Drawing.Size(100, 23)
        Me.lblPopUp.TabIndex = 58
        Me.lblPopUp.Text = "PopUp"
        '
        'lblMemo
        '
        Me.lblMemo.Location = New System.Drawing.Point(8, 224)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(100, 23)
        Me.lblMemo.TabIndex = 76
        Me.lblMemo.Text = "Memo"
        '
        'lblReceiveInstruction
        '
        Me.lblReceiveInstruction.Location = New System.Drawing.Point(376, 152)
        Me.lblReceiveInstruction.Name = "lblReceiveInstruction"
        Me.lblReceiveInstruction.Size = New System.Drawing.Size(100, 23)
        Me.lblReceiveInstruction.TabIndex = 78
        Me.lblReceiveInstruction.Text = "ReceiveInstruction"
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(112, 16)
        Me.txtSN.MaxLength = 20
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(240, 20)
        Me.txtSN.TabIndex = 6
        '
        'txtBin
        '
        Me.txtBin.Location = New System.Drawing.Point(112, 40)
        Me.txtBin.MaxLength = 25
        Me.txtBin.Name = "txtBin"
        Me.txtBin.Size = New System.Drawing.Size(240, 20)
        Me.txtBin.TabIndex = 8
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(8, 16)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(100, 23)
        Me.lblSN.TabIndex = 34
        Me.lblSN.Text = "S_N"
        '
        'lblBin
        '
        Me.lblBin.Location = New System.Drawing.Point(8, 40)
        Me.lblBin.Name = "lblBin"
        Me.lblBin.Size = New System.Drawing.Size(100, 23)
        Me.lblBin.TabIndex = 36
        Me.lblBin.Text = "Bin"
        '
        'lblPlace
        '
        Me.lblPlace.Location = New System.Drawing.Point(8, 64)
        Me.lblPlace.Name = "lblPlace"
        Me.lblPlace.Size = New System.Drawing.Size(100, 23)
        Me.lblPlace.TabIndex = 38
        Me.lblPlace.Text = "Place"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblStatus.TabIndex = 50
        Me.lblStatus.Text = "Status"
        '
        'lblKD_NR
        '
        Me.lblKD_NR.Location = New System.Drawing.Point(8, 392)
        Me.lblKD_NR.Name = "lblKD_NR"
        Me.lblKD_NR.Size = New System.Drawing.Size(104, 23)
        Me.lblKD_NR.TabIndex = 218
        Me.lblKD_NR.Text = "Vendor"
        '
        'cboVend
        '
        Me.cboVend.Location = New System.Drawing.Point(112, 392)
        Me.cboVend.Name = "cboVend"
        Me.cboVend.Size = New System.Drawing.Size(240, 21)
        Me.cboVend.TabIndex = 14
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grdRec)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(960, 526)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Receiving History"
        '
        'grdRec
        '
        Me.grdRec.CaptionVisible = False
        Me.grdRec.DataMember = ""
        Me.grdRec.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdRec.Location = New System.Drawing.Point(8, 24)
        Me.grdRec.Name = "grdRec"
        Me.grdRec.ReadOnly = True
        Me.grdRec.Size = New System.Drawing.Size(872, 440)
        Me.grdRec.TabIndex = 23
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.grdLoanerDeli)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.grdLoaner)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(960, 526)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "XL History"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 232)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Shipping History by Part_n"
        '
        'grdLoanerDeli
        '
        Me.grdLoanerDeli.CaptionVisible = False
        Me.grdLoanerDeli.DataMember = ""
        Me.grdLoanerDeli.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdLoanerDeli.Location = New System.Drawing.Point(8, 248)
        Me.grdLoanerDeli.Name = "grdLoanerDeli"
        Me.grdLoanerDeli.ReadOnly = True
        Me.grdLoanerDeli.Size = New System.Drawing.Size(728, 200)
        Me.grdLoanerDeli.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Loaner"
        '
        'grdLoaner
        '
        Me.grdLoaner.CaptionVisible = False
        Me.grdLoaner.DataMember = ""
        Me.grdLoaner.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdLoaner.Location = New System.Drawing.Point(8, 24)
        Me.grdLoaner.Name = "grdLoaner"
        Me.grdLoaner.ReadOnly = True
        Me.grdLoaner.Size = New System.Drawing.Size(728, 200)
        Me.grdLoaner.TabIndex = 23
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.grdDeliRep)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.grdWorkorderDet)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(960, 526)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Repair History"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 232)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Deli Repair"
        '
        'grdDeliRep
        '
        Me.grdDeliRep.CaptionVisible = False
        Me.grdDeliRep.DataMember = ""
        Me.grdDeliRep.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDeliRep.Location = New System.Drawing.Point(8, 248)
        Me.grdDeliRep.Name = "grdDeliRep"
        Me.grdDeliRep.ReadOnly = True
        Me.grdDeliRep.Size = New System.Drawing.Size(728, 200)
        Me.grdDeliRep.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Workorder Det by Part_n"
        '
        'grdWorkorderDet
        '
        Me.grdWorkorderDet.CaptionVisible = False
        Me.grdWorkorderDet.DataMember = ""
        Me.grdWorkorderDet.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdWorkorderDet.Location = New System.Drawing.Point(8, 24)
        Me.grdWorkorderDet.Name = "grdWorkorderDet"
        Me.grdWorkorderDet.ReadOnly = True
        Me.grdWorkorderDet.Size = New System.Drawing.Size(728, 200)
        Me.grdWorkorderDet.TabIndex = 23
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grdLoanKit)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(960, 526)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "Kits Partlist"
        '
        'grdLoanKit
        '
        Me.grdLoanKit.CaptionVisible = False
        Me.grdLoanKit.DataMember = ""
        Me.grdLoanKit.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdLoanKit.Location = New System.Drawing.Point(8, 24)
        Me.grdLoanKit.Name = "grdLoanKit"
        Me.grdLoanKit.ReadOnly = True
        Me.grdLoanKit.Size = New System.Drawing.Size(728, 488)
        Me.grdLoanKit.TabIndex = 23
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grdUsedWhere)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(960, 526)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Used Where"
        '
        'grdUsedWhere
        '
        Me.grdUsedWhere.CaptionVisible = False
        Me.grdUsedWhere.DataMember = ""
        Me.grdUsedWhere.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdUsedWhere.Location = New System.Drawing.Point(8, 24)
        Me.grdUsedWhere.Name = "grdUsedWhere"
        Me.grdUsedWhere.ReadOnly = True
        Me.grdUsedWhere.Size = New System.Drawing.Size(728, 472)
        Me.grdUsedWhere.TabIndex = 25
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(896, 624)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 25
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(816, 624)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 24
        Me.btnAbbrechen.Text = "Cancel"
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(293, 8)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(100, 23)
        Me.btnItem.TabIndex = 2
        Me.btnItem.Text = "Item"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(405, 32)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 4
        '
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(405, 8)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(176, 20)
        Me.txtPart_n.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(293, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "Description"
        '
        'btnLoan_n
        '
        Me.btnLoan_n.Location = New System.Drawing.Point(212, 6)
        Me.btnLoan_n.Name = "btnLoan_n"
        Me.btnLoan_n.Size = New System.Drawing.Size(28, 23)
        Me.btnLoan_n.TabIndex = 110
        Me.btnLoan_n.Text = "..."
        Me.btnLoan_n.UseVisualStyleBackColor = True
        '
        'txtOEM_Ref_n
        '
        Me.txtOEM_Ref_n.Location = New System.Drawing.Point(112, 419)
        Me.txtOEM_Ref_n.MaxLength = 25
        Me.txtOEM_Ref_n.Name = "txtOEM_Ref_n"
        Me.txtOEM_Ref_n.ReadOnly = True
        Me.txtOEM_Ref_n.Size = New System.Drawing.Size(240, 20)
        Me.txtOEM_Ref_n.TabIndex = 220
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 419)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 221
        Me.Label4.Text = "OEM Referenz_n"
        '
        'frmLoan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnLoan_n)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtLOAN_n)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblLOAN_n)
        Me.Name = "frmLoan"
        Me.Text = "Loan"
        Me.TabControl1.ResumeLayout(False)
        Me.tabPart.ResumeLayout(False)
        Me.tabPart.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.grdRec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.grdLoanerDeli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLoaner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdDeliRep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdWorkorderDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.grdLoanKit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.grdUsedWhere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
