Partial Class frmIntrastat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents txtBis_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtVon_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnDeli As System.Windows.Forms.Button
    Friend WithEvents chkInactiv As System.Windows.Forms.CheckBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnInaktiv As System.Windows.Forms.Button

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkInactiv = New System.Windows.Forms.CheckBox()
        Me.txtBis_d = New System.Windows.Forms.DateTimePicker()
        Me.txtVon_d = New System.Windows.Forms.DateTimePicker()
        Me.btnCheck = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.lblTreffer = New System.Windows.Forms.Label()
        Me.btnDeli = New System.Windows.Forms.Button()
        Me.btnInaktiv = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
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
        Me.grdListe.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnExport)
        Me.GroupBox1.Controls.Add(Me.chkInactiv)
        Me.GroupBox1.Controls.Add(Me.txtBis_d)
        Me.GroupBox1.Controls.Add(Me.txtVon_d)
        Me.GroupBox1.Controls.Add(Me.btnCheck)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'chkInactiv
        '
        Me.chkInactiv.Location = New System.Drawing.Point(256, 24)
        Me.chkInactiv.Name = "chkInactiv"
        Me.chkInactiv.Size = New System.Drawing.Size(104, 24)
        Me.chkInactiv.TabIndex = 22
        Me.chkInactiv.Text = "show inactives"
        '
        'txtBis_d
        '
        Me.txtBis_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtBis_d.Location = New System.Drawing.Point(120, 48)
        Me.txtBis_d.Name = "txtBis_d"
        Me.txtBis_d.Size = New System.Drawing.Size(112, 20)
        Me.txtBis_d.TabIndex = 3
        '
        'txtVon_d
        '
        Me.txtVon_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtVon_d.Location = New System.Drawing.Point(120, 24)
        Me.txtVon_d.Name = "txtVon_d"
        Me.txtVon_d.Size = New System.Drawing.Size(112, 20)
        Me.txtVon_d.TabIndex = 2
        '
        'btnCheck
        '
        Me.btnCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCheck.Location = New System.Drawing.Point(520, 80)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(88, 23)
        Me.btnCheck.TabIndex = 5
        Me.btnCheck.Text = "Check"
        '
        'btnPrint
        '
        Me.btnPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrint.Location = New System.Drawing.Point(712, 49)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 23)
        Me.btnPrint.TabIndex = 7
        Me.btnPrint.Text = "Print Intrastat"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Bis"
        '
        'btnClear
        '
        Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClear.Location = New System.Drawing.Point(712, 16)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(88, 23)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "Clear"
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(616, 80)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
        Me.btnSuchen.TabIndex = 6
        Me.btnSuchen.Text = "Search"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(24, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Von"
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
        'btnDeli
        '
        Me.btnDeli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeli.Location = New System.Drawing.Point(832, 128)
        Me.btnDeli.Name = "btnDeli"
        Me.btnDeli.Size = New System.Drawing.Size(120, 23)
        Me.btnDeli.TabIndex = 8
        Me.btnDeli.Text = "View Delivery"
        '
        'btnInaktiv
        '
        Me.btnInaktiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnInaktiv.Location = New System.Drawing.Point(832, 160)
        Me.btnInaktiv.Name = "btnInaktiv"
        Me.btnInaktiv.Size = New System.Drawing.Size(120, 23)
        Me.btnInaktiv.TabIndex = 21
        Me.btnInaktiv.Text = "Toggle Inactiv"
        '
        'btnExport
        '
        Me.btnExport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExport.Location = New System.Drawing.Point(712, 80)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(88, 23)
        Me.btnExport.TabIndex = 23
        Me.btnExport.Text = "Export Intrastat"
        '
        'frmIntrastat
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnInaktiv)
        Me.Controls.Add(Me.btnDeli)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmIntrastat"
        Me.Text = "Intrastat"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
