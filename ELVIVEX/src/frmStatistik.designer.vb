<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistik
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDatumBis As System.Windows.Forms.TextBox
    Friend WithEvents txtDatumVon As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboKunde As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstReport As System.Windows.Forms.ListBox
    Friend WithEvents btnDrucken As System.Windows.Forms.Button
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btnZuruecksetzen As System.Windows.Forms.Button
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMachine As System.Windows.Forms.TextBox
    Friend WithEvents txtActivity1 As System.Windows.Forms.TextBox
    Friend WithEvents txtActivity2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSystemtype As System.Windows.Forms.TextBox
    Friend WithEvents txtContract As System.Windows.Forms.TextBox
    Friend WithEvents txtProductline As System.Windows.Forms.TextBox
    Friend WithEvents txtOrdertype As System.Windows.Forms.TextBox
    Friend WithEvents txtLoann As System.Windows.Forms.TextBox
    Friend WithEvents txtService As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtItemdesc As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPartn As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCateg As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtWarehouse As System.Windows.Forms.TextBox
    Friend WithEvents cboVendor As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCateg = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPartn = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtItemdesc = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtService = New System.Windows.Forms.TextBox
        Me.txtLoann = New System.Windows.Forms.TextBox
        Me.txtOrdertype = New System.Windows.Forms.TextBox
        Me.txtProductline = New System.Windows.Forms.TextBox
        Me.txtContract = New System.Windows.Forms.TextBox
        Me.txtSystemtype = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtActivity2 = New System.Windows.Forms.TextBox
        Me.txtActivity1 = New System.Windows.Forms.TextBox
        Me.txtMachine = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtWarehouse = New System.Windows.Forms.TextBox
        Me.btnZuruecksetzen = New System.Windows.Forms.Button
        Me.txtDatumVon = New System.Windows.Forms.TextBox
        Me.cboVendor = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDatum = New System.Windows.Forms.Label
        Me.cboKunde = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDatumBis = New System.Windows.Forms.TextBox
        Me.lstReport = New System.Windows.Forms.ListBox
        Me.btnDrucken = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtCateg)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtPartn)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtItemdesc)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtService)
        Me.GroupBox1.Controls.Add(Me.txtLoann)
        Me.GroupBox1.Controls.Add(Me.txtOrdertype)
        Me.GroupBox1.Controls.Add(Me.txtProductline)
        Me.GroupBox1.Controls.Add(Me.txtContract)
        Me.GroupBox1.Controls.Add(Me.txtSystemtype)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtActivity2)
        Me.GroupBox1.Controls.Add(Me.txtActivity1)
        Me.GroupBox1.Controls.Add(Me.txtMachine)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtWarehouse)
        Me.GroupBox1.Controls.Add(Me.btnZuruecksetzen)
        Me.GroupBox1.Controls.Add(Me.txtDatumVon)
        Me.GroupBox1.Controls.Add(Me.cboVendor)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblDatum)
        Me.GroupBox1.Controls.Add(Me.cboKunde)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDatumBis)
        Me.GroupBox1.Location = New System.Drawing.Point(398, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 512)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Auswahl"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(232, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 23)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "<- Place Loaner Status"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 472)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 23)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Category"
        '
        'txtCateg
        '
        Me.txtCateg.Location = New System.Drawing.Point(112, 472)
        Me.txtCateg.Name = "txtCateg"
        Me.txtCateg.Size = New System.Drawing.Size(120, 20)
        Me.txtCateg.TabIndex = 45
        Me.txtCateg.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 440)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 23)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Part Number"
        '
        'txtPartn
        '
        Me.txtPartn.Location = New System.Drawing.Point(112, 440)
        Me.txtPartn.Name = "txtPartn"
        Me.txtPartn.Size = New System.Drawing.Size(120, 20)
        Me.txtPartn.TabIndex = 43
        Me.txtPartn.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(232, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 23)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "<- Slow Mover 1 or 0"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 408)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 23)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Item Desc"
        '
        'txtItemdesc
        '
        Me.txtItemdesc.Location = New System.Drawing.Point(112, 408)
        Me.txtItemdesc.Name = "txtItemdesc"
        Me.txtItemdesc.Size = New System.Drawing.Size(120, 20)
        Me.txtItemdesc.TabIndex = 40
        Me.txtItemdesc.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 376)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 23)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Service Eng"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 344)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 23)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Loan number"
        '
        'txtService
        '
        Me.txtService.Location = New System.Drawing.Point(112, 376)
        Me.txtService.Name = "txtService"
        Me.txtService.Size = New System.Drawing.Size(120, 20)
        Me.txtService.TabIndex = 37
        Me.txtService.Text = ""
        '
        'txtLoann
        '
        Me.txtLoann.Location = New System.Drawing.Point(112, 344)
        Me.txtLoann.Name = "txtLoann"
        Me.txtLoann.Size = New System.Drawing.Size(120, 20)
        Me.txtLoann.TabIndex = 36
        Me.txtLoann.Text = ""
        '
        'txtOrdertype
        '
        Me.txtOrdertype.Location = New System.Drawing.Point(112, 312)
        Me.txtOrdertype.Name = "txtOrdertype"
        Me.txtOrdertype.Size = New System.Drawing.Size(120, 20)
        Me.txtOrdertype.TabIndex = 35
        Me.txtOrdertype.Text = ""
        '
        'txtProductline
        '
        Me.txtProductline.Location = New System.Drawing.Point(112, 280)
        Me.txtProductline.Name = "txtProductline"
        Me.txtProductline.Size = New System.Drawing.Size(120, 20)
        Me.txtProductline.TabIndex = 34
        Me.txtProductline.Text = ""
        '
        'txtContract
        '
        Me.txtContract.Location = New System.Drawing.Point(112, 248)
        Me.txtContract.Name = "txtContract"
        Me.txtContract.Size = New System.Drawing.Size(120, 20)
        Me.txtContract.TabIndex = 33
        Me.txtContract.Text = ""
        '
        'txtSystemtype
        '
        Me.txtSystemtype.Location = New System.Drawing.Point(112, 216)
        Me.txtSystemtype.Name = "txtSystemtype"
        Me.txtSystemtype.Size = New System.Drawing.Size(120, 20)
        Me.txtSystemtype.TabIndex = 32
        Me.txtSystemtype.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 312)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Order Type"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 280)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Product Line"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 248)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Contract 1 or 0"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "System Type"
        '
        'txtActivity2
        '
        Me.txtActivity2.Location = New System.Drawing.Point(248, 184)
        Me.txtActivity2.Name = "txtActivity2"
        Me.txtActivity2.Size = New System.Drawing.Size(120, 20)
        Me.txtActivity2.TabIndex = 27
        Me.txtActivity2.Text = ""
        '
        'txtActivity1
        '
        Me.txtActivity1.Location = New System.Drawing.Point(112, 184)
        Me.txtActivity1.Name = "txtActivity1"
        Me.txtActivity1.Size = New System.Drawing.Size(120, 20)
        Me.txtActivity1.TabIndex = 26
        Me.txtActivity1.Text = ""
        '
        'txtMachine
        '
        Me.txtMachine.Location = New System.Drawing.Point(112, 152)
        Me.txtMachine.Name = "txtMachine"
        Me.txtMachine.Size = New System.Drawing.Size(120, 20)
        Me.txtMachine.TabIndex = 25
        Me.txtMachine.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Activity 1 / 2"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Machine_n"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Warehouse"
        '
        'txtWarehouse
        '
        Me.txtWarehouse.Location = New System.Drawing.Point(112, 120)
        Me.txtWarehouse.Name = "txtWarehouse"
        Me.txtWarehouse.Size = New System.Drawing.Size(120, 20)
        Me.txtWarehouse.TabIndex = 21
        Me.txtWarehouse.Text = ""
        '
        'btnZuruecksetzen
        '
        Me.btnZuruecksetzen.Location = New System.Drawing.Point(256, 472)
        Me.btnZuruecksetzen.Name = "btnZuruecksetzen"
        Me.btnZuruecksetzen.Size = New System.Drawing.Size(120, 23)
        Me.btnZuruecksetzen.TabIndex = 8
        Me.btnZuruecksetzen.Text = "Zurücksetzen"
        '
        'txtDatumVon
        '
        Me.txtDatumVon.Location = New System.Drawing.Point(112, 56)
        Me.txtDatumVon.Name = "txtDatumVon"
        Me.txtDatumVon.Size = New System.Drawing.Size(120, 20)
        Me.txtDatumVon.TabIndex = 4
        Me.txtDatumVon.Text = ""
        '
        'cboVendor
        '
        Me.cboVendor.Location = New System.Drawing.Point(112, 88)
        Me.cboVendor.Name = "cboVendor"
        Me.cboVendor.Size = New System.Drawing.Size(121, 21)
        Me.cboVendor.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Vendor"
        '
        'lblDatum
        '
        Me.lblDatum.Location = New System.Drawing.Point(16, 56)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.TabIndex = 19
        Me.lblDatum.Text = "Date from/to"
        '
        'cboKunde
        '
        Me.cboKunde.Location = New System.Drawing.Point(112, 24)
        Me.cboKunde.Name = "cboKunde"
        Me.cboKunde.Size = New System.Drawing.Size(256, 21)
        Me.cboKunde.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Customer"
        '
        'txtDatumBis
        '
        Me.txtDatumBis.Location = New System.Drawing.Point(248, 56)
        Me.txtDatumBis.Name = "txtDatumBis"
        Me.txtDatumBis.Size = New System.Drawing.Size(120, 20)
        Me.txtDatumBis.TabIndex = 5
        Me.txtDatumBis.Text = ""
        '
        'lstReport
        '
        Me.lstReport.Location = New System.Drawing.Point(11, 16)
        Me.lstReport.Name = "lstReport"
        Me.lstReport.Size = New System.Drawing.Size(368, 511)
        Me.lstReport.TabIndex = 3
        '
        'btnDrucken
        '
        Me.btnDrucken.Location = New System.Drawing.Point(520, 536)
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(120, 23)
        Me.btnDrucken.TabIndex = 1
        Me.btnDrucken.Text = "Drucken"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSchliessen.Location = New System.Drawing.Point(656, 536)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(120, 23)
        Me.btnSchliessen.TabIndex = 2
        Me.btnSchliessen.Text = "Schließen"
        '
        'frmStatistik
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnDrucken)
        Me.Controls.Add(Me.lstReport)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmStatistik"
        Me.Text = "Statistics"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
