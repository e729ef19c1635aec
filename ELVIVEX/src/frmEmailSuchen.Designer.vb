<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailSuchen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtKunde As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdKunde As BriteVan.clsDatagrid
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents btnSchließen As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtKunde = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grdKunde = New BriteVan.clsDatagrid(Me.components)
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.btnSchließen = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        CType(Me.grdKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtKunde
        '
        Me.txtKunde.Location = New System.Drawing.Point(96, 16)
        Me.txtKunde.MaxLength = 60
        Me.txtKunde.Name = "txtKunde"
        Me.txtKunde.Size = New System.Drawing.Size(176, 20)
        Me.txtKunde.TabIndex = 1
        Me.txtKunde.Text = ""
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Customer"
        '
        'grdKunde
        '
        Me.grdKunde.CaptionVisible = False
        Me.grdKunde.DataMember = ""
        Me.grdKunde.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdKunde.Location = New System.Drawing.Point(8, 48)
        Me.grdKunde.Name = "grdKunde"
        Me.grdKunde.ReadOnly = True
        Me.grdKunde.Size = New System.Drawing.Size(500, 368)
        Me.grdKunde.TabIndex = 5
        Me.grdKunde.TabStop = False
        '
        'btnSuchen
        '
        Me.btnSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSuchen.Location = New System.Drawing.Point(416, 16)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(88, 23)
        Me.btnSuchen.TabIndex = 2
        Me.btnSuchen.Text = "Search"
        '
        'btnSchließen
        '
        Me.btnSchließen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSchließen.Location = New System.Drawing.Point(520, 392)
        Me.btnSchließen.Name = "btnSchließen"
        Me.btnSchließen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchließen.TabIndex = 4
        Me.btnSchließen.Text = "Close"
        '
        'btnSelect
        '
        Me.btnSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelect.Location = New System.Drawing.Point(520, 344)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(120, 23)
        Me.btnSelect.TabIndex = 3
        Me.btnSelect.Text = "Use"
        '
        'frmEmailSuchen
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 430)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnSchließen)
        Me.Controls.Add(Me.btnSuchen)
        Me.Controls.Add(Me.grdKunde)
        Me.Controls.Add(Me.txtKunde)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frmEmailSuchen"
        Me.Text = "Search Customer"
        CType(Me.grdKunde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
