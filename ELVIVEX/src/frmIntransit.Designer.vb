<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntransit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblIntra_n As System.Windows.Forms.Label
    Friend WithEvents lblDate_d As System.Windows.Forms.Label
    Friend WithEvents lblPrintRem As System.Windows.Forms.Label
    Friend WithEvents txtIntra_n As System.Windows.Forms.TextBox
    Friend WithEvents txtIntra_type As System.Windows.Forms.TextBox
    Friend WithEvents txtPrintRem As System.Windows.Forms.TextBox
    Friend WithEvents chkFinished As System.Windows.Forms.CheckBox
    Friend WithEvents cboWrto As BriteVan.clsComboBox
    Friend WithEvents lblWrto As System.Windows.Forms.Label
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents txtPO_Ref As System.Windows.Forms.TextBox
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btnBearbeiten As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnNewDel As System.Windows.Forms.Button
    Friend WithEvents btnSearchDel As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents txtDate_d As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblWfro As System.Windows.Forms.Label
    Friend WithEvents cboWfro As BriteVan.clsComboBox
    Friend WithEvents btnPurchaseParts As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblIntra_n = New System.Windows.Forms.Label
        Me.lblDate_d = New System.Windows.Forms.Label
        Me.lblPrintRem = New System.Windows.Forms.Label
        Me.txtIntra_n = New System.Windows.Forms.TextBox
        Me.txtIntra_type = New System.Windows.Forms.TextBox
        Me.txtPrintRem = New System.Windows.Forms.TextBox
        Me.chkFinished = New System.Windows.Forms.CheckBox
        Me.cboWrto = New BriteVan.clsComboBox
        Me.lblWrto = New System.Windows.Forms.Label
        Me.grdListe = New BriteVan.clsDatagrid(Me.components)
        Me.txtPO_Ref = New System.Windows.Forms.TextBox
        Me.lblPO = New System.Windows.Forms.Label
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.btnBearbeiten = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.btnNeu = New System.Windows.Forms.Button
        Me.btnNewDel = New System.Windows.Forms.Button
        Me.btnSearchDel = New System.Windows.Forms.Button
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.txtDate_d = New System.Windows.Forms.DateTimePicker
        Me.lblWfro = New System.Windows.Forms.Label
        Me.cboWfro = New BriteVan.clsComboBox
        Me.btnPurchaseParts = New System.Windows.Forms.Button
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblIntra_n
        '
        Me.lblIntra_n.Location = New System.Drawing.Point(8, 8)
        Me.lblIntra_n.Name = "lblIntra_n"
        Me.lblIntra_n.Size = New System.Drawing.Size(56, 23)
        Me.lblIntra_n.TabIndex = 1
        Me.lblIntra_n.Text = "Intra No."
        '
        'lblDate_d
        '
        Me.lblDate_d.Location = New System.Drawing.Point(8, 56)
        Me.lblDate_d.Name = "lblDate_d"
        Me.lblDate_d.Size = New System.Drawing.Size(64, 23)
        Me.lblDate_d.TabIndex = 6
        Me.lblDate_d.Text = "Date"
        '
        'lblPrintRem
        '
        Me.lblPrintRem.Location = New System.Drawing.Point(8, 80)
        Me.lblPrintRem.Name = "lblPrintRem"
        Me.lblPrintRem.Size = New System.Drawing.Size(72, 23)
        Me.lblPrintRem.TabIndex = 13
        Me.lblPrintRem.Text = "Print Remark"
        '
        'txtIntra_n
        '
        Me.txtIntra_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtIntra_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtIntra_n.Location = New System.Drawing.Point(144, 8)
        Me.txtIntra_n.MaxLength = 15
        Me.txtIntra_n.Name = "txtIntra_n"
        Me.txtIntra_n.Size = New System.Drawing.Size(112, 20)
        Me.txtIntra_n.TabIndex = 2
        Me.txtIntra_n.Text = ""
        '
        'txtIntra_type
        '
        Me.txtIntra_type.Location = New System.Drawing.Point(96, 8)
        Me.txtIntra_type.MaxLength = 2
        Me.txtIntra_type.Name = "txtIntra_type"
        Me.txtIntra_type.Size = New System.Drawing.Size(40, 20)
        Me.txtIntra_type.TabIndex = 1
        Me.txtIntra_type.Text = "I"
        '
        'txtPrintRem
        '
        Me.txtPrintRem.Location = New System.Drawing.Point(96, 80)
        Me.txtPrintRem.MaxLength = 250
        Me.txtPrintRem.Multiline = True
        Me.txtPrintRem.Name = "txtPrintRem"
        Me.txtPrintRem.Size = New System.Drawing.Size(760, 32)
        Me.txtPrintRem.TabIndex = 8
        Me.txtPrintRem.Text = ""
        '
        'chkFinished
        '
        Me.chkFinished.Location = New System.Drawing.Point(288, 56)
        Me.chkFinished.Name = "chkFinished"
        Me.chkFinished.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkFinished.Size = New System.Drawing.Size(112, 24)
        Me.chkFinished.TabIndex = 7
        Me.chkFinished.TabStop = False
        Me.chkFinished.Text = "Finished"
        Me.chkFinished.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboWrto
        '
        Me.cboWrto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWrto.DropDownWidth = 250
        Me.cboWrto.Location = New System.Drawing.Point(96, 32)
        Me.cboWrto.Name = "cboWrto"
        Me.cboWrto.Size = New System.Drawing.Size(160, 21)
        Me.cboWrto.TabIndex = 4
        '
        'lblWrto
        '
        Me.lblWrto.Location = New System.Drawing.Point(8, 32)
        Me.lblWrto.Name = "lblWrto"
        Me.lblWrto.Size = New System.Drawing.Size(80, 23)
        Me.lblWrto.TabIndex = 4
        Me.lblWrto.Text = "Warehouse to"
        '
        'grdListe
        '
        Me.grdListe.CaptionVisible = False
        Me.grdListe.DataMember = ""
        Me.grdListe.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdListe.Location = New System.Drawing.Point(8, 120)
        Me.grdListe.Name = "grdListe"
        Me.grdListe.ReadOnly = True
        Me.grdListe.Size = New System.Drawing.Size(848, 504)
        Me.grdListe.TabIndex = 16
        Me.grdListe.TabStop = False
        '
        'txtPO_Ref
        '
        Me.txtPO_Ref.Location = New System.Drawing.Point(384, 8)
        Me.txtPO_Ref.MaxLength = 50
        Me.txtPO_Ref.Name = "txtPO_Ref"
        Me.txtPO_Ref.Size = New System.Drawing.Size(312, 20)
        Me.txtPO_Ref.TabIndex = 3
        Me.txtPO_Ref.Text = ""
        '
        'lblPO
        '
        Me.lblPO.Location = New System.Drawing.Point(288, 8)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.Size = New System.Drawing.Size(88, 23)
        Me.lblPO.TabIndex = 8
        Me.lblPO.Text = "PO"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchliessen.Location = New System.Drawing.Point(736, 632)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 14
        Me.btnSchliessen.Text = "Cancel"
        '
        'btnBearbeiten
        '
        Me.btnBearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBearbeiten.Location = New System.Drawing.Point(864, 568)
        Me.btnBearbeiten.Name = "btnBearbeiten"
        Me.btnBearbeiten.Size = New System.Drawing.Size(120, 23)
        Me.btnBearbeiten.TabIndex = 12
        Me.btnBearbeiten.Text = "Edit"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoeschen.Location = New System.Drawing.Point(864, 600)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(120, 23)
        Me.btnLoeschen.TabIndex = 13
        Me.btnLoeschen.Text = "Delete"
        '
        'btnNeu
        '
        Me.btnNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNeu.Location = New System.Drawing.Point(864, 536)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 23)
        Me.btnNeu.TabIndex = 11
        Me.btnNeu.Text = "New"
        '
        'btnNewDel
        '
        Me.btnNewDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNewDel.Location = New System.Drawing.Point(864, 120)
        Me.btnNewDel.Name = "btnNewDel"
        Me.btnNewDel.Size = New System.Drawing.Size(128, 24)
        Me.btnNewDel.TabIndex = 9
        Me.btnNewDel.Text = "New Delivery Note"
        '
        'btnSearchDel
        '
        Me.btnSearchDel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSearchDel.Location = New System.Drawing.Point(864, 152)
        Me.btnSearchDel.Name = "btnSearchDel"
        Me.btnSearchDel.Size = New System.Drawing.Size(128, 24)
        Me.btnSearchDel.TabIndex = 10
        Me.btnSearchDel.Text = "Search old Del Notes"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(864, 632)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(120, 23)
        Me.btnSpeichern.TabIndex = 15
        Me.btnSpeichern.Text = "Save"
        '
        'txtDate_d
        '
        Me.txtDate_d.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDate_d.Location = New System.Drawing.Point(96, 56)
        Me.txtDate_d.Name = "txtDate_d"
        Me.txtDate_d.Size = New System.Drawing.Size(96, 20)
        Me.txtDate_d.TabIndex = 6
        '
        'lblWfro
        '
        Me.lblWfro.Location = New System.Drawing.Point(288, 32)
        Me.lblWfro.Name = "lblWfro"
        Me.lblWfro.Size = New System.Drawing.Size(88, 23)
        Me.lblWfro.TabIndex = 10
        Me.lblWfro.Text = "Warehouse from"
        '
        'cboWfro
        '
        Me.cboWfro.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWfro.DropDownWidth = 250
        Me.cboWfro.Location = New System.Drawing.Point(384, 32)
        Me.cboWfro.Name = "cboWfro"
        Me.cboWfro.Size = New System.Drawing.Size(160, 21)
        Me.cboWfro.TabIndex = 5
        '
        'btnPurchaseParts
        '
        Me.btnPurchaseParts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPurchaseParts.Location = New System.Drawing.Point(864, 184)
        Me.btnPurchaseParts.Name = "btnPurchaseParts"
        Me.btnPurchaseParts.Size = New System.Drawing.Size(128, 23)
        Me.btnPurchaseParts.TabIndex = 44
        Me.btnPurchaseParts.Text = "Purchase marked Parts"
        '
        'frmIntransit
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 661)
        Me.Controls.Add(Me.btnPurchaseParts)
        Me.Controls.Add(Me.cboWfro)
        Me.Controls.Add(Me.lblWfro)
        Me.Controls.Add(Me.txtDate_d)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnNewDel)
        Me.Controls.Add(Me.btnSearchDel)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnBearbeiten)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.txtPO_Ref)
        Me.Controls.Add(Me.txtIntra_n)
        Me.Controls.Add(Me.txtIntra_type)
        Me.Controls.Add(Me.txtPrintRem)
        Me.Controls.Add(Me.lblPO)
        Me.Controls.Add(Me.grdListe)
        Me.Controls.Add(Me.cboWrto)
        Me.Controls.Add(Me.lblWrto)
        Me.Controls.Add(Me.chkFinished)
        Me.Controls.Add(Me.lblIntra_n)
        Me.Controls.Add(Me.lblDate_d)
        Me.Controls.Add(Me.lblPrintRem)
        Me.Name = "frmIntransit"
        Me.Text = "Intransit"
        CType(Me.grdListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
