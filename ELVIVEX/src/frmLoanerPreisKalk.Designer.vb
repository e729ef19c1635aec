Partial Class frmLoanerPreisKalk
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents lblTreffer As System.Windows.Forms.Label
    Friend WithEvents btnTausend As System.Windows.Forms.Button
    Friend WithEvents btnFunfhundert As System.Windows.Forms.Button
    Friend WithEvents btnHundert As System.Windows.Forms.Button
    Friend WithEvents btnNull As System.Windows.Forms.Button
    Friend WithEvents Alle As System.Windows.Forms.Button
    Friend WithEvents btnUberFunfTau As System.Windows.Forms.Button
    Friend WithEvents btnFunfTausend As System.Windows.Forms.Button
    Friend WithEvents btnDreiTausend As System.Windows.Forms.Button
    Friend WithEvents btnRecalcListprice As System.Windows.Forms.Button
    Friend WithEvents btnSetRecalc As System.Windows.Forms.Button
    Friend WithEvents btnDeselectRec As System.Windows.Forms.Button
    Friend WithEvents btnFactor As System.Windows.Forms.Button
    Friend WithEvents btnRepair As System.Windows.Forms.Button
    Friend WithEvents btnLoaner As System.Windows.Forms.Button
    Friend WithEvents btnExchange As System.Windows.Forms.Button
    Friend WithEvents txtAdjustFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnSetFaktor As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnExchange = New System.Windows.Forms.Button()
        Me.btnLoaner = New System.Windows.Forms.Button()
        Me.btnRepair = New System.Windows.Forms.Button()
        Me.Alle = New System.Windows.Forms.Button()
        Me.btnUberFunfTau = New System.Windows.Forms.Button()
        Me.btnFunfTausend = New System.Windows.Forms.Button()
        Me.btnDreiTausend = New System.Windows.Forms.Button()
        Me.btnTausend = New System.Windows.Forms.Button()
        Me.btnFunfhundert = New System.Windows.Forms.Button()
        Me.btnHundert = New System.Windows.Forms.Button()
        Me.btnNull = New System.Windows.Forms.Button()
        Me.txtAdjustFactor = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.lblTreffer = New System.Windows.Forms.Label()
        Me.btnRecalcListprice = New System.Windows.Forms.Button()
        Me.btnSetRecalc = New System.Windows.Forms.Button()
        Me.btnDeselectRec = New System.Windows.Forms.Button()
        Me.btnFactor = New System.Windows.Forms.Button()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.btnSetFaktor = New System.Windows.Forms.Button()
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
        Me.grdListe.TabIndex = 22
        Me.grdListe.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnExchange)
        Me.GroupBox1.Controls.Add(Me.btnLoaner)
        Me.GroupBox1.Controls.Add(Me.btnRepair)
        Me.GroupBox1.Controls.Add(Me.Alle)
        Me.GroupBox1.Controls.Add(Me.btnUberFunfTau)
        Me.GroupBox1.Controls.Add(Me.btnFunfTausend)
        Me.GroupBox1.Controls.Add(Me.btnDreiTausend)
        Me.GroupBox1.Controls.Add(Me.btnTausend)
        Me.GroupBox1.Controls.Add(Me.btnFunfhundert)
        Me.GroupBox1.Controls.Add(Me.btnHundert)
        Me.GroupBox1.Controls.Add(Me.btnNull)
        Me.GroupBox1.Controls.Add(Me.txtAdjustFactor)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'btnExchange
        '
        Me.btnExchange.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExchange.Location = New System.Drawing.Point(208, 24)
        Me.btnExchange.Name = "btnExchange"
        Me.btnExchange.Size = New System.Drawing.Size(88, 23)
        Me.btnExchange.TabIndex = 4
        Me.btnExchange.Text = "Exchange"
        '
        'btnLoaner
        '
        Me.btnLoaner.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoaner.Location = New System.Drawing.Point(112, 24)
        Me.btnLoaner.Name = "btnLoaner"
        Me.btnLoaner.Size = New System.Drawing.Size(88, 23)
        Me.btnLoaner.TabIndex = 3
        Me.btnLoaner.Text = "Loaner"
        '
        'btnRepair
        '
        Me.btnRepair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRepair.Location = New System.Drawing.Point(16, 24)
        Me.btnRepair.Name = "btnRepair"
        Me.btnRepair.Size = New System.Drawing.Size(88, 23)
        Me.btnRepair.TabIndex = 2
        Me.btnRepair.Text = "Repair"
        '
        'Alle
        '
        Me.Alle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Alle.Location = New System.Drawing.Point(712, 72)
        Me.Alle.Name = "Alle"
        Me.Alle.Size = New System.Drawing.Size(88, 23)
        Me.Alle.TabIndex = 13
        Me.Alle.Text = "All"
        '
        'btnUberFunfTau
        '
        Me.btnUberFunfTau.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnUberFunfTau.Location = New System.Drawing.Point(592, 72)
        Me.btnUberFunfTau.Name = "btnUberFunfTau"
        Me.btnUberFunfTau.Size = New System.Drawing.Size(88, 23)
        Me.btnUberFunfTau.TabIndex = 12
        Me.btnUberFunfTau.Text = ">5000"
        '
        'btnFunfTausend
        '
        Me.btnFunfTausend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFunfTausend.Location = New System.Drawing.Point(496, 72)
        Me.btnFunfTausend.Name = "btnFunfTausend"
        Me.btnFunfTausend.Size = New System.Drawing.Size(88, 23)
        Me.btnFunfTausend.TabIndex = 11
        Me.btnFunfTausend.Text = "3k-5k"
        '
        'btnDreiTausend
        '
        Me.btnDreiTausend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDreiTausend.Location = New System.Drawing.Point(400, 72)
        Me.btnDreiTausend.Name = "btnDreiTausend"
        Me.btnDreiTausend.Size = New System.Drawing.Size(88, 23)
        Me.btnDreiTausend.TabIndex = 10
        Me.btnDreiTausend.Text = "1k-3k"
        '
        'btnTausend
        '
        Me.btnTausend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTausend.Location = New System.Drawing.Point(304, 72)
        Me.btnTausend.Name = "btnTausend"
        Me.btnTausend.Size = New System.Drawing.Size(88, 23)
        Me.btnTausend.TabIndex = 9
        Me.btnTausend.Text = "500-1k"
        '
        'btnFunfhundert
        '
        Me.btnFunfhundert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFunfhundert.Location = New System.Drawing.Point(208, 72)
        Me.btnFunfhundert.Name = "btnFunfhundert"
        Me.btnFunfhundert.Size = New System.Drawing.Size(88, 23)
        Me.btnFunfhundert.TabIndex = 8
        Me.btnFunfhundert.Text = "100-500"
        '
        'btnHundert
        '
        Me.btnHundert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnHundert.Location = New System.Drawing.Point(112, 72)
        Me.btnHundert.Name = "btnHundert"
        Me.btnHundert.Size = New System.Drawing.Size(88, 23)
        Me.btnHundert.TabIndex = 7
        Me.btnHundert.Text = "0.01-100"
        '
        'btnNull
        '
        Me.btnNull.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNull.Location = New System.Drawing.Point(16, 72)
        Me.btnNull.Name = "btnNull"
        Me.btnNull.Size = New System.Drawing.Size(88, 23)
        Me.btnNull.TabIndex = 6
        Me.btnNull.Text = "0"
        '
        'txtAdjustFactor
        '
        Me.txtAdjustFactor.Location = New System.Drawing.Point(712, 24)
        Me.txtAdjustFactor.MaxLength = 60
        Me.txtAdjustFactor.Name = "txtAdjustFactor"
        Me.txtAdjustFactor.Size = New System.Drawing.Size(88, 20)
        Me.txtAdjustFactor.TabIndex = 5
        Me.txtAdjustFactor.Text = ""
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(608, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Adjustment Factor:"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(832, 568)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 20
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(832, 600)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 21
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
        'btnRecalcListprice
        '
        Me.btnRecalcListprice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRecalcListprice.Location = New System.Drawing.Point(832, 128)
        Me.btnRecalcListprice.Name = "btnRecalcListprice"
        Me.btnRecalcListprice.Size = New System.Drawing.Size(120, 23)
        Me.btnRecalcListprice.TabIndex = 14
        Me.btnRecalcListprice.Text = "Do Recalc"
        '
        'btnSetRecalc
        '
        Me.btnSetRecalc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSetRecalc.Location = New System.Drawing.Point(832, 160)
        Me.btnSetRecalc.Name = "btnSetRecalc"
        Me.btnSetRecalc.Size = New System.Drawing.Size(120, 23)
        Me.btnSetRecalc.TabIndex = 15
        Me.btnSetRecalc.Text = "Set Recalc"
        '
        'btnDeselectRec
        '
        Me.btnDeselectRec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeselectRec.Location = New System.Drawing.Point(832, 192)
        Me.btnDeselectRec.Name = "btnDeselectRec"
        Me.btnDeselectRec.Size = New System.Drawing.Size(120, 23)
        Me.btnDeselectRec.TabIndex = 16
        Me.btnDeselectRec.Text = "Deselect Recalc"
        '
        'btnFactor
        '
        Me.btnFactor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFactor.Location = New System.Drawing.Point(832, 536)
        Me.btnFactor.Name = "btnFactor"
        Me.btnFactor.Size = New System.Drawing.Size(120, 23)
        Me.btnFactor.TabIndex = 19
        Me.btnFactor.Text = "Factor"
        '
        'btnChange
        '
        Me.btnChange.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnChange.Location = New System.Drawing.Point(832, 272)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(120, 23)
        Me.btnChange.TabIndex = 18
        Me.btnChange.Text = "<-- Listprice / Factor"
        '
        'btnSetFaktor
        '
        Me.btnSetFaktor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSetFaktor.Location = New System.Drawing.Point(832, 224)
        Me.btnSetFaktor.Name = "btnSetFaktor"
        Me.btnSetFaktor.Size = New System.Drawing.Size(120, 23)
        Me.btnSetFaktor.TabIndex = 17
        Me.btnSetFaktor.Text = "Set Factor"
        '
        'frmLoanerPreisKalk
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnSetFaktor)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnFactor)
        Me.Controls.Add(Me.btnDeselectRec)
        Me.Controls.Add(Me.btnSetRecalc)
        Me.Controls.Add(Me.btnRecalcListprice)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmLoanerPreisKalk"
        Me.Text = "Loaner List price Calculation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
