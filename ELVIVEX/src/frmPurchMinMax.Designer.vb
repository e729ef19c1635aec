<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchMinMax
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnDeselectAll = New System.Windows.Forms.Button()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnBearbeiten = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grdCustOrd = New BriteVan.clsDatagrid(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSum = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.btnPurchase = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDate_d = New System.Windows.Forms.DateTimePicker()
        Me.txtPurch_n = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPrint_Rem = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboCurrency = New BriteVan.clsComboBox()
        Me.txtExRate = New System.Windows.Forms.TextBox()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.cboVend = New BriteVan.clsComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        CType(Me.grdCustOrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeselectAll
        '
        Me.btnDeselectAll.Location = New System.Drawing.Point(896, 268)
        Me.btnDeselectAll.Name = "btnDeselectAll"
        Me.btnDeselectAll.Size = New System.Drawing.Size(88, 23)
        Me.btnDeselectAll.TabIndex = 249
        Me.btnDeselectAll.Text = "Deselect All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Location = New System.Drawing.Point(896, 236)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(88, 23)
        Me.btnSelectAll.TabIndex = 248
        Me.btnSelectAll.Text = "Select All"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(896, 204)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(88, 23)
        Me.btnSelect.TabIndex = 247
        Me.btnSelect.Text = "Select"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(896, 444)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(88, 24)
        Me.btnBearbeiten.TabIndex = 238
        Me.btnBearbeiten.Text = "Edit"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 476)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 244
        Me.Label8.Text = "Customer Ordered"
        '
        'grdCustOrd
        '
        Me.grdCustOrd.CaptionVisible = False
        Me.grdCustOrd.DataMember = ""
        Me.grdCustOrd.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdCustOrd.Location = New System.Drawing.Point(8, 492)
        Me.grdCustOrd.Name = "grdCustOrd"
        Me.grdCustOrd.ReadOnly = True
        Me.grdCustOrd.Size = New System.Drawing.Size(880, 136)
        Me.grdCustOrd.TabIndex = 243
        Me.grdCustOrd.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 246
        Me.Label7.Text = "Min/Max"
        '
        'txtSum
        '
        Me.txtSum.Enabled = False
        Me.txtSum.Location = New System.Drawing.Point(72, 636)
        Me.txtSum.MaxLength = 10
        Me.txtSum.Name = "txtSum"
        Me.txtSum.Size = New System.Drawing.Size(104, 20)
        Me.txtSum.TabIndex = 239
        Me.txtSum.TabStop = False
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(16, 636)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 245
        Me.Label6.Text = "Sum"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(800, 636)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(88, 24)
        Me.btnSchliessen.TabIndex = 240
        Me.btnSchliessen.Text = "Close"
        '
        'btnPurchase
        '
        Me.btnPurchase.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPurchase.Location = New System.Drawing.Point(896, 636)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(88, 24)
        Me.btnPurchase.TabIndex = 241
        Me.btnPurchase.Text = "Purchase"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDate_d)
        Me.GroupBox1.Controls.Add(Me.txtPurch_n)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtPrint_Rem)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtContact)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboCurrency)
        Me.GroupBox1.Controls.Add(Me.txtExRate)
        Me.GroupBox1.Controls.Add(Me.lblCurrency)
        Me.GroupBox1.Controls.Add(Me.cboVend)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(976, 168)
        Me.GroupBox1.TabIndex = 237
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Vendor"
        '
        'txtDate_d
        '
        Me.txtDate_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDate_d.Location = New System.Drawing.Point(408, 48)
        Me.txtDate_d.Name = "txtDate_d"
        Me.txtDate_d.Size = New System.Drawing.Size(168, 20)
        Me.txtDate_d.TabIndex = 4
        '
        'txtPurch_n
        '
        Me.txtPurch_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPurch_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtPurch_n.Location = New System.Drawing.Point(120, 48)
        Me.txtPurch_n.MaxLength = 60
        Me.txtPurch_n.Name = "txtPurch_n"
        Me.txtPurch_n.ReadOnly = True
        Me.txtPurch_n.Size = New System.Drawing.Size(168, 20)
        Me.txtPurch_n.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(24, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Purchase No"
        '
        'txtPrint_Rem
        '
        Me.txtPrint_Rem.Location = New System.Drawing.Point(120, 96)
        Me.txtPrint_Rem.MaxLength = 60
        Me.txtPrint_Rem.Multiline = True
        Me.txtPrint_Rem.Name = "txtPrint_Rem"
        Me.txtPrint_Rem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrint_Rem.Size = New System.Drawing.Size(848, 64)
        Me.txtPrint_Rem.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(24, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "Remark"
        '
        'txtContact
        '
        Me.txtContact.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtContact.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtContact.Location = New System.Drawing.Point(408, 72)
        Me.txtContact.MaxLength = 60
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(168, 20)
        Me.txtContact.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(312, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "Contact"
        '
        'cboCurrency
        '
        Me.cboCurrency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.DropDownWidth = 170
        Me.cboCurrency.Location = New System.Drawing.Point(120, 72)
        Me.cboCurrency.MaxDropDownItems = 20
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(56, 21)
        Me.cboCurrency.TabIndex = 5
        '
        'txtExRate
        '
        Me.txtExRate.Enabled = False
        Me.txtExRate.Location = New System.Drawing.Point(176, 72)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(112, 20)
        Me.txtExRate.TabIndex = 6
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(24, 72)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(56, 23)
        Me.lblCurrency.TabIndex = 140
        Me.lblCurrency.Text = "Currency"
        '
        'cboVend
        '
        Me.cboVend.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboVend.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVend.DropDownWidth = 510
        Me.cboVend.Location = New System.Drawing.Point(120, 24)
        Me.cboVend.MaxDropDownItems = 20
        Me.cboVend.Name = "cboVend"
        Me.cboVend.Size = New System.Drawing.Size(168, 21)
        Me.cboVend.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Vendor"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(312, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Date"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 204)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(880, 264)
        Me.grdListe.TabIndex = 242
        Me.grdListe.TabStop = False
        '
        'frmPurchMinMa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnDeselectAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.grdCustOrd)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSum)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnPurchase)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdListe)
        Me.Name = "frmPurchMinMa"
        Me.Text = "frmPurchMinMa"
        CType(Me.grdCustOrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDeselectAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents grdCustOrd As BriteVan.clsDatagrid
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPurch_n As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cboVend As BriteVan.clsComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdListe As BriteVan.clsDatagrid
End Class
