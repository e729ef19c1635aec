Partial Class frmLoanFromCust
#Region "Windows Form Designer generated code "
    'Die Formularüberschreibungen bereinigen die Komponentenliste.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cboOrder_type As BriteVan.clsComboBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents txtOrder_n As System.Windows.Forms.TextBox
    Friend WithEvents lblQUOTE_n As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLoan_n As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents btnCopyPart_n As System.Windows.Forms.Button
    Friend WithEvents btnCopySN As System.Windows.Forms.Button
    Friend WithEvents txtSNNeu As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_nNeu As System.Windows.Forms.TextBox
    Friend WithEvents chkBrocken As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnBackToStock As System.Windows.Forms.Button
    Friend WithEvents txtPV_Nr As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtReceiveInstruction As System.Windows.Forms.TextBox
    Friend WithEvents cboSE_Comment As System.Windows.Forms.ComboBox
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents txtVendor_n As System.Windows.Forms.TextBox
    Friend WithEvents cbotoOrder As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboOrder_type = New BriteVan.clsComboBox
        Me.cboActivity = New BriteVan.clsComboBox
        Me.txtOrder_n = New System.Windows.Forms.TextBox
        Me.lblQUOTE_n = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLoan_n = New System.Windows.Forms.TextBox
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnCopyPart_n = New System.Windows.Forms.Button
        Me.btnCopySN = New System.Windows.Forms.Button
        Me.txtSNNeu = New System.Windows.Forms.TextBox
        Me.txtPart_nNeu = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkBrocken = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtVendor_n = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnBackToStock = New System.Windows.Forms.Button
        Me.txtPV_Nr = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtReceiveInstruction = New System.Windows.Forms.TextBox
        Me.cboSE_Comment = New System.Windows.Forms.ComboBox
        Me.txtProblem = New System.Windows.Forms.TextBox
        Me.cbotoOrder = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cboOrder_type
        '
        Me.cboOrder_type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOrder_type.DropDownWidth = 150
        Me.cboOrder_type.Enabled = False
        Me.cboOrder_type.Location = New System.Drawing.Point(288, 16)
        Me.cboOrder_type.MaxDropDownItems = 20
        Me.cboOrder_type.Name = "cboOrder_type"
        Me.cboOrder_type.Size = New System.Drawing.Size(48, 21)
        Me.cboOrder_type.TabIndex = 2
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Enabled = False
        Me.cboActivity.Location = New System.Drawing.Point(456, 16)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(48, 21)
        Me.cboActivity.TabIndex = 4
        '
        'txtOrder_n
        '
        Me.txtOrder_n.Enabled = False
        Me.txtOrder_n.Location = New System.Drawing.Point(336, 16)
        Me.txtOrder_n.MaxLength = 15
        Me.txtOrder_n.Name = "txtOrder_n"
        Me.txtOrder_n.Size = New System.Drawing.Size(112, 20)
        Me.txtOrder_n.TabIndex = 3
        Me.txtOrder_n.Text = ""
        '
        'lblQUOTE_n
        '
        Me.lblQUOTE_n.Location = New System.Drawing.Point(208, 16)
        Me.lblQUOTE_n.Name = "lblQUOTE_n"
        Me.lblQUOTE_n.Size = New System.Drawing.Size(64, 23)
        Me.lblQUOTE_n.TabIndex = 115
        Me.lblQUOTE_n.Text = "Order_n"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "Loan_n"
        '
        'txtLoan_n
        '
        Me.txtLoan_n.Enabled = False
        Me.txtLoan_n.Location = New System.Drawing.Point(64, 16)
        Me.txtLoan_n.MaxLength = 15
        Me.txtLoan_n.Name = "txtLoan_n"
        Me.txtLoan_n.Size = New System.Drawing.Size(112, 20)
        Me.txtLoan_n.TabIndex = 1
        Me.txtLoan_n.Text = ""
        '
        'txtPart_n
        '
        Me.txtPart_n.Enabled = False
        Me.txtPart_n.Location = New System.Drawing.Point(64, 48)
        Me.txtPart_n.MaxLength = 15
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.ReadOnly = True
        Me.txtPart_n.Size = New System.Drawing.Size(112, 20)
        Me.txtPart_n.TabIndex = 5
        Me.txtPart_n.TabStop = False
        Me.txtPart_n.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "old Part_n"
        '
        'txtSN
        '
        Me.txtSN.Enabled = False
        Me.txtSN.Location = New System.Drawing.Point(64, 80)
        Me.txtSN.MaxLength = 15
        Me.txtSN.Name = "txtSN"
        Me.txtSN.ReadOnly = True
        Me.txtSN.Size = New System.Drawing.Size(112, 20)
        Me.txtSN.TabIndex = 8
        Me.txtSN.TabStop = False
        Me.txtSN.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "old S/N"
        '
        'btnCopyPart_n
        '
        Me.btnCopyPart_n.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCopyPart_n.Location = New System.Drawing.Point(192, 48)
        Me.btnCopyPart_n.Name = "btnCopyPart_n"
        Me.btnCopyPart_n.Size = New System.Drawing.Size(88, 24)
        Me.btnCopyPart_n.TabIndex = 6
        Me.btnCopyPart_n.Text = "Copy Part_n"
        '
        'btnCopySN
        '
        Me.btnCopySN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCopySN.Location = New System.Drawing.Point(192, 80)
        Me.btnCopySN.Name = "btnCopySN"
        Me.btnCopySN.Size = New System.Drawing.Size(88, 24)
        Me.btnCopySN.TabIndex = 9
        Me.btnCopySN.Text = "Copy S/N"
        '
        'txtSNNeu
        '
        Me.txtSNNeu.Location = New System.Drawing.Point(288, 80)
        Me.txtSNNeu.MaxLength = 15
        Me.txtSNNeu.Name = "txtSNNeu"
        Me.txtSNNeu.Size = New System.Drawing.Size(112, 20)
        Me.txtSNNeu.TabIndex = 10
        Me.txtSNNeu.Text = ""
        '
        'txtPart_nNeu
        '
        Me.txtPart_nNeu.Location = New System.Drawing.Point(288, 48)
        Me.txtPart_nNeu.MaxLength = 15
        Me.txtPart_nNeu.Name = "txtPart_nNeu"
        Me.txtPart_nNeu.Size = New System.Drawing.Size(112, 20)
        Me.txtPart_nNeu.TabIndex = 7
        Me.txtPart_nNeu.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 32)
        Me.Label4.TabIndex = 265
        Me.Label4.Text = "Return Status"
        '
        'chkBrocken
        '
        Me.chkBrocken.Location = New System.Drawing.Point(64, 160)
        Me.chkBrocken.Name = "chkBrocken"
        Me.chkBrocken.TabIndex = 12
        Me.chkBrocken.TabStop = False
        Me.chkBrocken.Text = "Broken"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 24)
        Me.Label5.TabIndex = 269
        Me.Label5.Text = "Problem"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 304)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 32)
        Me.Label7.TabIndex = 272
        Me.Label7.Text = "Customer"
        '
        'txtVendor_n
        '
        Me.txtVendor_n.Enabled = False
        Me.txtVendor_n.Location = New System.Drawing.Point(64, 304)
        Me.txtVendor_n.MaxLength = 15
        Me.txtVendor_n.Name = "txtVendor_n"
        Me.txtVendor_n.ReadOnly = True
        Me.txtVendor_n.Size = New System.Drawing.Size(112, 20)
        Me.txtVendor_n.TabIndex = 14
        Me.txtVendor_n.TabStop = False
        Me.txtVendor_n.Text = ""
        '
        'btnClose
        '
        Me.btnClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClose.Location = New System.Drawing.Point(400, 488)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(128, 24)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close without booking"
        '
        'btnBackToStock
        '
        Me.btnBackToStock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBackToStock.Location = New System.Drawing.Point(256, 488)
        Me.btnBackToStock.Name = "btnBackToStock"
        Me.btnBackToStock.Size = New System.Drawing.Size(128, 24)
        Me.btnBackToStock.TabIndex = 16
        Me.btnBackToStock.Text = "Back to stock or repair"
        '
        'txtPV_Nr
        '
        Me.txtPV_Nr.Enabled = False
        Me.txtPV_Nr.Location = New System.Drawing.Point(280, 304)
        Me.txtPV_Nr.MaxLength = 15
        Me.txtPV_Nr.Name = "txtPV_Nr"
        Me.txtPV_Nr.ReadOnly = True
        Me.txtPV_Nr.Size = New System.Drawing.Size(112, 20)
        Me.txtPV_Nr.TabIndex = 15
        Me.txtPV_Nr.TabStop = False
        Me.txtPV_Nr.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(184, 304)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 24)
        Me.Label8.TabIndex = 276
        Me.Label8.Text = "PV im Vorgriff - Nr"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(544, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 32)
        Me.Label9.TabIndex = 278
        Me.Label9.Text = "Order Comment"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(544, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 32)
        Me.Label10.TabIndex = 279
        Me.Label10.Text = "Receiving Instruction"
        '
        'txtComment
        '
        Me.txtComment.Enabled = False
        Me.txtComment.Location = New System.Drawing.Point(544, 48)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ReadOnly = True
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(392, 208)
        Me.txtComment.TabIndex = 280
        Me.txtComment.TabStop = False
        Me.txtComment.Text = ""
        '
        'txtReceiveInstruction
        '
        Me.txtReceiveInstruction.Enabled = False
        Me.txtReceiveInstruction.Location = New System.Drawing.Point(544, 304)
        Me.txtReceiveInstruction.Multiline = True
        Me.txtReceiveInstruction.Name = "txtReceiveInstruction"
        Me.txtReceiveInstruction.ReadOnly = True
        Me.txtReceiveInstruction.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReceiveInstruction.Size = New System.Drawing.Size(392, 208)
        Me.txtReceiveInstruction.TabIndex = 281
        Me.txtReceiveInstruction.TabStop = False
        Me.txtReceiveInstruction.Text = ""
        '
        'cboSE_Comment
        '
        Me.cboSE_Comment.DropDownWidth = 150
        Me.cboSE_Comment.ItemHeight = 13
        Me.cboSE_Comment.Location = New System.Drawing.Point(64, 120)
        Me.cboSE_Comment.MaxDropDownItems = 20
        Me.cboSE_Comment.Name = "cboSE_Comment"
        Me.cboSE_Comment.Size = New System.Drawing.Size(464, 21)
        Me.cboSE_Comment.TabIndex = 283
        '
        'txtProblem
        '
        Me.txtProblem.Enabled = False
        Me.txtProblem.Location = New System.Drawing.Point(64, 192)
        Me.txtProblem.Multiline = True
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProblem.Size = New System.Drawing.Size(464, 64)
        Me.txtProblem.TabIndex = 13
        Me.txtProblem.Text = ""
        '
        'cbotoOrder
        '
        Me.cbotoOrder.Enabled = False
        Me.cbotoOrder.Location = New System.Drawing.Point(64, 264)
        Me.cbotoOrder.Name = "cbotoOrder"
        Me.cbotoOrder.Size = New System.Drawing.Size(216, 21)
        Me.cbotoOrder.TabIndex = 284
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 24)
        Me.Label6.TabIndex = 285
        Me.Label6.Text = "Add to Order"
        '
        'frmLoanFromCust
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 574)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbotoOrder)
        Me.Controls.Add(Me.txtProblem)
        Me.Controls.Add(Me.cboSE_Comment)
        Me.Controls.Add(Me.txtReceiveInstruction)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPV_Nr)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnBackToStock)
        Me.Controls.Add(Me.txtVendor_n)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkBrocken)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSNNeu)
        Me.Controls.Add(Me.txtPart_nNeu)
        Me.Controls.Add(Me.btnCopySN)
        Me.Controls.Add(Me.btnCopyPart_n)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLoan_n)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboOrder_type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.txtOrder_n)
        Me.Controls.Add(Me.lblQUOTE_n)
        Me.Name = "frmLoanFromCust"
        Me.Text = "frmLoanFromCust"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
