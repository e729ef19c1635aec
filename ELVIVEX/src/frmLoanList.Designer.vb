Partial Class frmLoanList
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

    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtLoan_n As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.lblTreffer = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtLoan_n = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.btnSuchen = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(832, 608)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 8
        Me.btnSchliessen.Text = "Close"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 136)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(816, 496)
        Me.grdListe.TabIndex = 257
        '
        'lblTreffer
        '
        Me.lblTreffer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTreffer.Location = New System.Drawing.Point(8, 632)
        Me.lblTreffer.Name = "lblTreffer"
        Me.lblTreffer.Size = New System.Drawing.Size(176, 23)
        Me.lblTreffer.TabIndex = 258
        Me.lblTreffer.Text = "Hits"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSN)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtItemDesc)
        Me.GroupBox1.Controls.Add(Me.txtLoan_n)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.txtPart_n)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(24, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Description"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(120, 72)
        Me.txtItemDesc.MaxLength = 60
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(168, 20)
        Me.txtItemDesc.TabIndex = 4
        Me.txtItemDesc.Text = ""
        '
        'txtLoan_n
        '
        Me.txtLoan_n.Location = New System.Drawing.Point(120, 24)
        Me.txtLoan_n.MaxLength = 60
        Me.txtLoan_n.Name = "txtLoan_n"
        Me.txtLoan_n.Size = New System.Drawing.Size(168, 20)
        Me.txtLoan_n.TabIndex = 2
        Me.txtLoan_n.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Loan_n"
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
        'txtPart_n
        '
        Me.txtPart_n.Location = New System.Drawing.Point(120, 48)
        Me.txtPart_n.MaxLength = 60
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.Size = New System.Drawing.Size(168, 20)
        Me.txtPart_n.TabIndex = 3
        Me.txtPart_n.Text = ""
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
        Me.Label2.Text = "Part_n"
        '
        'btnPrint
        '
        Me.btnPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrint.Location = New System.Drawing.Point(832, 560)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(120, 23)
        Me.btnPrint.TabIndex = 7
        Me.btnPrint.Text = "Print Loaner List"
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(416, 24)
        Me.txtSN.MaxLength = 60
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(168, 20)
        Me.txtSN.TabIndex = 24
        Me.txtSN.Text = ""
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(320, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "SN"
        '
        'frmLoanList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.lblTreffer)
        Me.Name = "frmLoanList"
        Me.Text = "Loaner List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
