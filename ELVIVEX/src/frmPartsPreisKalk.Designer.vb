<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPartsPreisKalk
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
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
    Friend WithEvents btnSetFaktor As System.Windows.Forms.Button
    Friend WithEvents btnFactor As System.Windows.Forms.Button
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnAllItems As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Alle = New System.Windows.Forms.Button
        Me.btnUberFunfTau = New System.Windows.Forms.Button
        Me.btnFunfTausend = New System.Windows.Forms.Button
        Me.btnDreiTausend = New System.Windows.Forms.Button
        Me.btnTausend = New System.Windows.Forms.Button
        Me.btnFunfhundert = New System.Windows.Forms.Button
        Me.btnHundert = New System.Windows.Forms.Button
        Me.btnNull = New System.Windows.Forms.Button
        Me.btnAllItems = New System.Windows.Forms.Button
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.lblTreffer = New System.Windows.Forms.Label
        Me.btnRecalcListprice = New System.Windows.Forms.Button
        Me.btnSetRecalc = New System.Windows.Forms.Button
        Me.btnDeselectRec = New System.Windows.Forms.Button
        Me.btnSetFaktor = New System.Windows.Forms.Button
        Me.btnFactor = New System.Windows.Forms.Button
        Me.btnChange = New System.Windows.Forms.Button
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
        Me.grdListe.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Alle)
        Me.GroupBox1.Controls.Add(Me.btnUberFunfTau)
        Me.GroupBox1.Controls.Add(Me.btnFunfTausend)
        Me.GroupBox1.Controls.Add(Me.btnDreiTausend)
        Me.GroupBox1.Controls.Add(Me.btnTausend)
        Me.GroupBox1.Controls.Add(Me.btnFunfhundert)
        Me.GroupBox1.Controls.Add(Me.btnHundert)
        Me.GroupBox1.Controls.Add(Me.btnNull)
        Me.GroupBox1.Controls.Add(Me.btnAllItems)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter CostFC 100%"
        '
        'Alle
        '
        Me.Alle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Alle.Location = New System.Drawing.Point(712, 80)
        Me.Alle.Name = "Alle"
        Me.Alle.Size = New System.Drawing.Size(88, 23)
        Me.Alle.TabIndex = 10
        Me.Alle.Text = "All"
        '
        'btnUberFunfTau
        '
        Me.btnUberFunfTau.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnUberFunfTau.Location = New System.Drawing.Point(592, 80)
        Me.btnUberFunfTau.Name = "btnUberFunfTau"
        Me.btnUberFunfTau.Size = New System.Drawing.Size(88, 23)
        Me.btnUberFunfTau.TabIndex = 9
        Me.btnUberFunfTau.Text = ">5000"
        '
        'btnFunfTausend
        '
        Me.btnFunfTausend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFunfTausend.Location = New System.Drawing.Point(496, 80)
        Me.btnFunfTausend.Name = "btnFunfTausend"
        Me.btnFunfTausend.Size = New System.Drawing.Size(88, 23)
        Me.btnFunfTausend.TabIndex = 8
        Me.btnFunfTausend.Text = "3k-5k"
        '
        'btnDreiTausend
        '
        Me.btnDreiTausend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDreiTausend.Location = New System.Drawing.Point(400, 80)
        Me.btnDreiTausend.Name = "btnDreiTausend"
        Me.btnDreiTausend.Size = New System.Drawing.Size(88, 23)
        Me.btnDreiTausend.TabIndex = 7
        Me.btnDreiTausend.Text = "1k-3k"
        '
        'btnTausend
        '
        Me.btnTausend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTausend.Location = New System.Drawing.Point(304, 80)
        Me.btnTausend.Name = "btnTausend"
        Me.btnTausend.Size = New System.Drawing.Size(88, 23)
        Me.btnTausend.TabIndex = 6
        Me.btnTausend.Text = "500-1k"
        '
        'btnFunfhundert
        '
        Me.btnFunfhundert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFunfhundert.Location = New System.Drawing.Point(208, 80)
        Me.btnFunfhundert.Name = "btnFunfhundert"
        Me.btnFunfhundert.Size = New System.Drawing.Size(88, 23)
        Me.btnFunfhundert.TabIndex = 5
        Me.btnFunfhundert.Text = "100-500"
        '
        'btnHundert
        '
        Me.btnHundert.BackColor = System.Drawing.SystemColors.Control
        Me.btnHundert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnHundert.Location = New System.Drawing.Point(112, 80)
        Me.btnHundert.Name = "btnHundert"
        Me.btnHundert.Size = New System.Drawing.Size(88, 23)
        Me.btnHundert.TabIndex = 4
        Me.btnHundert.Text = "0.01-100"
        '
        'btnNull
        '
        Me.btnNull.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNull.Location = New System.Drawing.Point(16, 80)
        Me.btnNull.Name = "btnNull"
        Me.btnNull.Size = New System.Drawing.Size(88, 23)
        Me.btnNull.TabIndex = 3
        Me.btnNull.Text = "0"
        '
        'btnAllItems
        '
        Me.btnAllItems.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAllItems.Location = New System.Drawing.Point(656, 24)
        Me.btnAllItems.Name = "btnAllItems"
        Me.btnAllItems.Size = New System.Drawing.Size(144, 23)
        Me.btnAllItems.TabIndex = 2
        Me.btnAllItems.Text = "Show all Items"
        Me.btnAllItems.Visible = False
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(832, 568)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 17
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(832, 600)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 18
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
        Me.btnRecalcListprice.TabIndex = 11
        Me.btnRecalcListprice.Text = "Recalc Listprice"
        '
        'btnSetRecalc
        '
        Me.btnSetRecalc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSetRecalc.Location = New System.Drawing.Point(832, 160)
        Me.btnSetRecalc.Name = "btnSetRecalc"
        Me.btnSetRecalc.Size = New System.Drawing.Size(120, 23)
        Me.btnSetRecalc.TabIndex = 12
        Me.btnSetRecalc.Text = "Set Recalc"
        '
        'btnDeselectRec
        '
        Me.btnDeselectRec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeselectRec.Location = New System.Drawing.Point(832, 192)
        Me.btnDeselectRec.Name = "btnDeselectRec"
        Me.btnDeselectRec.Size = New System.Drawing.Size(120, 23)
        Me.btnDeselectRec.TabIndex = 13
        Me.btnDeselectRec.Text = "Deselect Recalc"
        '
        'btnSetFaktor
        '
        Me.btnSetFaktor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSetFaktor.Location = New System.Drawing.Point(832, 224)
        Me.btnSetFaktor.Name = "btnSetFaktor"
        Me.btnSetFaktor.Size = New System.Drawing.Size(120, 23)
        Me.btnSetFaktor.TabIndex = 14
        Me.btnSetFaktor.Text = "Set Factor"
        '
        'btnFactor
        '
        Me.btnFactor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFactor.Location = New System.Drawing.Point(832, 536)
        Me.btnFactor.Name = "btnFactor"
        Me.btnFactor.Size = New System.Drawing.Size(120, 23)
        Me.btnFactor.TabIndex = 16
        Me.btnFactor.Text = "Factor"
        '
        'btnChange
        '
        Me.btnChange.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnChange.Location = New System.Drawing.Point(832, 272)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(120, 23)
        Me.btnChange.TabIndex = 15
        Me.btnChange.Text = "<-- Listprice / Factor"
        '
        'frmPartsPreisKalk
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnFactor)
        Me.Controls.Add(Me.btnSetFaktor)
        Me.Controls.Add(Me.btnDeselectRec)
        Me.Controls.Add(Me.btnSetRecalc)
        Me.Controls.Add(Me.btnRecalcListprice)
        Me.Controls.Add(Me.lblTreffer)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmPartsPreisKalk"
        Me.Text = "List price Calculation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
