<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepair
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents btnLoan As System.Windows.Forms.Button
    Friend WithEvents btnPart As System.Windows.Forms.Button
    Friend WithEvents btnBackToOEM As System.Windows.Forms.Button
    Friend WithEvents btnSelAll As System.Windows.Forms.Button
    Friend WithEvents btnSelNon As System.Windows.Forms.Button
    Friend WithEvents btnGenerateDelivery As System.Windows.Forms.Button
    Friend WithEvents cboVendor As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCustOwnUnits As System.Windows.Forms.Button
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grdListe = New BriteVan.clsDatagrid(components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSelNon = New System.Windows.Forms.Button()
        Me.btnSelAll = New System.Windows.Forms.Button()
        Me.btnBackToOEM = New System.Windows.Forms.Button()
        Me.btnCustOwnUnits = New System.Windows.Forms.Button()
        Me.btnLoan = New System.Windows.Forms.Button()
        Me.btnPart = New System.Windows.Forms.Button()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.lblTreffer = New System.Windows.Forms.Label()
        Me.btnGenerateDelivery = New System.Windows.Forms.Button()
        Me.cboVendor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 80)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(848, 544)
        Me.grdListe.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSelNon)
        Me.GroupBox1.Controls.Add(Me.btnSelAll)
        Me.GroupBox1.Controls.Add(Me.btnBackToOEM)
        Me.GroupBox1.Controls.Add(Me.btnCustOwnUnits)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(848, 64)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'btnSelNon
        '
        Me.btnSelNon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelNon.Location = New System.Drawing.Point(744, 24)
        Me.btnSelNon.Name = "btnSelNon"
        Me.btnSelNon.Size = New System.Drawing.Size(88, 24)
        Me.btnSelNon.TabIndex = 5
        Me.btnSelNon.Text = "Deselect all"
        '
        'btnSelAll
        '
        Me.btnSelAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelAll.Location = New System.Drawing.Point(648, 24)
        Me.btnSelAll.Name = "btnSelAll"
        Me.btnSelAll.Size = New System.Drawing.Size(88, 24)
        Me.btnSelAll.TabIndex = 4
        Me.btnSelAll.Text = "Select All"
        '
        'btnBackToOEM
        '
        Me.btnBackToOEM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBackToOEM.Location = New System.Drawing.Point(152, 24)
        Me.btnBackToOEM.Name = "btnBackToOEM"
        Me.btnBackToOEM.Size = New System.Drawing.Size(120, 24)
        Me.btnBackToOEM.TabIndex = 3
        Me.btnBackToOEM.Text = "Back to OEM"
        '
        'btnCustOwnUnits
        '
        Me.btnCustOwnUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCustOwnUnits.Location = New System.Drawing.Point(24, 24)
        Me.btnCustOwnUnits.Name = "btnCustOwnUnits"
        Me.btnCustOwnUnits.Size = New System.Drawing.Size(120, 24)
        Me.btnCustOwnUnits.TabIndex = 2
        Me.btnCustOwnUnits.Text = "Customer/Own Units"
        '
        'btnLoan
        '
        Me.btnLoan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoan.Location = New System.Drawing.Point(864, 568)
        Me.btnLoan.Name = "btnLoan"
        Me.btnLoan.Size = New System.Drawing.Size(120, 24)
        Me.btnLoan.TabIndex = 10
        Me.btnLoan.Text = "Loan"
        '
        'btnPart
        '
        Me.btnPart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPart.Location = New System.Drawing.Point(864, 600)
        Me.btnPart.Name = "btnPart"
        Me.btnPart.Size = New System.Drawing.Size(120, 24)
        Me.btnPart.TabIndex = 11
        Me.btnPart.Text = "Part"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(864, 632)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 24)
        Me.btnSchliessen.TabIndex = 12
        Me.btnSchliessen.Text = "Close"
        '
        'lblTreffer
        '
        Me.lblTreffer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTreffer.Location = New System.Drawing.Point(8, 632)
        Me.lblTreffer.Name = "lblTreffer"
        Me.lblTreffer.Size = New System.Drawing.Size(176, 23)
        Me.lblTreffer.TabIndex = 20
        Me.lblTreffer.Text = "Hits"
        '
        'btnGenerateDelivery
        '
        Me.btnGenerateDelivery.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGenerateDelivery.Location = New System.Drawing.Point(864, 136)
        Me.btnGenerateDelivery.Name = "btnGenerateDelivery"
        Me.btnGenerateDelivery.Size = New System.Drawing.Size(120, 24)
        Me.btnGenerateDelivery.TabIndex = 9
        Me.btnGenerateDelivery.Text = "Generate Delivery"
        '
        'cboVendor
        '
        Me.cboVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVendor.Location = New System.Drawing.Point(864, 104)
        Me.cboVendor.Name = "cboVendor"
        Me.cboVendor.Size = New System.Drawing.Size(120, 21)
        Me.cboVendor.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(864, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Vendor"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(864, 168)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 21
        Me.btnBearbeiten.Text = "Edit"
        '
        'frmRepair
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboVendor)
        Me.Controls.Add(Me.btnGenerateDelivery)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnLoan)
        Me.Controls.Add(Me.btnPart)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmRepair"
        Me.Text = "Repair/XM Delivery"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
