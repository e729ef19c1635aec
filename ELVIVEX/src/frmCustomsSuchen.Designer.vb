<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomsSuchen
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Public Sub New()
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPurch_n As System.Windows.Forms.TextBox
    Friend WithEvents txtCustoms_n As System.Windows.Forms.TextBox
    Friend WithEvents txtCustoms_AccInvNum As System.Windows.Forms.TextBox
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.txtCustoms_AccInvNum = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPurch_n = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtCustoms_n = New System.Windows.Forms.TextBox
        Me.btnSuchen = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.lblTreffer = New System.Windows.Forms.Label
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 128)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(816, 496)
        Me.grdListe.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cboType)
        Me.GroupBox1.Controls.Add(Me.txtCustoms_AccInvNum)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPurch_n)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.txtCustoms_n)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(304, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Type"
        '
        'cboType
        '
        Me.cboType.Items.AddRange(New Object() {"PIH", "PST/PCU"})
        Me.cboType.Location = New System.Drawing.Point(376, 24)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(121, 21)
        Me.cboType.TabIndex = 24
        '
        'txtCustoms_AccInvNum
        '
        Me.txtCustoms_AccInvNum.Location = New System.Drawing.Point(120, 72)
        Me.txtCustoms_AccInvNum.MaxLength = 60
        Me.txtCustoms_AccInvNum.Name = "txtCustoms_AccInvNum"
        Me.txtCustoms_AccInvNum.Size = New System.Drawing.Size(168, 20)
        Me.txtCustoms_AccInvNum.TabIndex = 22
        Me.txtCustoms_AccInvNum.Text = ""
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(24, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Account No"
        '
        'txtPurch_n
        '
        Me.txtPurch_n.Location = New System.Drawing.Point(120, 24)
        Me.txtPurch_n.MaxLength = 60
        Me.txtPurch_n.Name = "txtPurch_n"
        Me.txtPurch_n.Size = New System.Drawing.Size(168, 20)
        Me.txtPurch_n.TabIndex = 2
        Me.txtPurch_n.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Purch No"
        '
        'btnClear
        '
        Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClear.Location = New System.Drawing.Point(712, 48)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(88, 23)
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "Clear"
        '
        'txtCustoms_n
        '
        Me.txtCustoms_n.Location = New System.Drawing.Point(120, 48)
        Me.txtCustoms_n.MaxLength = 60
        Me.txtCustoms_n.Name = "txtCustoms_n"
        Me.txtCustoms_n.Size = New System.Drawing.Size(168, 20)
        Me.txtCustoms_n.TabIndex = 3
        Me.txtCustoms_n.Text = ""
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(712, 80)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
        Me.btnSuchen.TabIndex = 6
        Me.btnSuchen.Text = "Search"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Freighter No"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(832, 536)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 8
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(832, 600)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 10
        Me.btnSchliessen.Text = "Close"
        '
        'lblTreffer
        '
        Me.lblTreffer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTreffer.Location = New System.Drawing.Point(8, 624)
        Me.lblTreffer.Name = "lblTreffer"
        Me.lblTreffer.Size = New System.Drawing.Size(176, 23)
        Me.lblTreffer.TabIndex = 20
        Me.lblTreffer.Text = "Hits"
        '
        'frmCustomsSuchen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmCustomsSuchen"
        Me.Text = "Customs"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
