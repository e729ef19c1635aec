<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSample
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
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCustomer = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSample_n = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCreate_d = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtScrap_d = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboLoca = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtReturn_d = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnNowScrap_d = New System.Windows.Forms.Button()
        Me.btnNowReturn_d = New System.Windows.Forms.Button()
        Me.btnLink = New System.Windows.Forms.Button()
        Me.txtLink = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(204, 224)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 38
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(124, 224)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btnAbbrechen.TabIndex = 37
        Me.btnAbbrechen.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Customer"
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(99, 4)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(185, 23)
        Me.btnCustomer.TabIndex = 40
        Me.btnCustomer.Text = "Customer"
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Sample_n"
        '
        'txtSample_n
        '
        Me.txtSample_n.Location = New System.Drawing.Point(99, 31)
        Me.txtSample_n.MaxLength = 250
        Me.txtSample_n.Name = "txtSample_n"
        Me.txtSample_n.Size = New System.Drawing.Size(547, 20)
        Me.txtSample_n.TabIndex = 42
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(99, 57)
        Me.txtDescription.MaxLength = 200
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(547, 20)
        Me.txtDescription.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Descripton"
        '
        'txtCreate_d
        '
        Me.txtCreate_d.Location = New System.Drawing.Point(99, 110)
        Me.txtCreate_d.Name = "txtCreate_d"
        Me.txtCreate_d.ReadOnly = True
        Me.txtCreate_d.Size = New System.Drawing.Size(185, 20)
        Me.txtCreate_d.TabIndex = 46
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Create Date"
        '
        'txtScrap_d
        '
        Me.txtScrap_d.Location = New System.Drawing.Point(99, 136)
        Me.txtScrap_d.Name = "txtScrap_d"
        Me.txtScrap_d.Size = New System.Drawing.Size(185, 20)
        Me.txtScrap_d.TabIndex = 48
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Scrap Date"
        '
        'cboLoca
        '
        Me.cboLoca.FormattingEnabled = True
        Me.cboLoca.Location = New System.Drawing.Point(99, 83)
        Me.cboLoca.Name = "cboLoca"
        Me.cboLoca.Size = New System.Drawing.Size(185, 21)
        Me.cboLoca.TabIndex = 49
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Location"
        '
        'btnPrint
        '
        Me.btnPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPrint.Location = New System.Drawing.Point(43, 224)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 51
        Me.btnPrint.Text = "Print"
        '
        'txtReturn_d
        '
        Me.txtReturn_d.Location = New System.Drawing.Point(99, 162)
        Me.txtReturn_d.Name = "txtReturn_d"
        Me.txtReturn_d.Size = New System.Drawing.Size(185, 20)
        Me.txtReturn_d.TabIndex = 53
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Return Date"
        '
        'btnNowScrap_d
        '
        Me.btnNowScrap_d.Location = New System.Drawing.Point(290, 134)
        Me.btnNowScrap_d.Name = "btnNowScrap_d"
        Me.btnNowScrap_d.Size = New System.Drawing.Size(40, 23)
        Me.btnNowScrap_d.TabIndex = 54
        Me.btnNowScrap_d.Text = "Now"
        Me.btnNowScrap_d.UseVisualStyleBackColor = True
        Me.btnNowScrap_d.Visible = False
        '
        'btnNowReturn_d
        '
        Me.btnNowReturn_d.Location = New System.Drawing.Point(290, 160)
        Me.btnNowReturn_d.Name = "btnNowReturn_d"
        Me.btnNowReturn_d.Size = New System.Drawing.Size(40, 23)
        Me.btnNowReturn_d.TabIndex = 55
        Me.btnNowReturn_d.Text = "Now"
        Me.btnNowReturn_d.UseVisualStyleBackColor = True
        Me.btnNowReturn_d.Visible = False
        '
        'btnLink
        '
        Me.btnLink.Location = New System.Drawing.Point(5, 185)
        Me.btnLink.Name = "btnLink"
        Me.btnLink.Size = New System.Drawing.Size(88, 24)
        Me.btnLink.TabIndex = 56
        Me.btnLink.Text = "Hyperlink"
        '
        'txtLink
        '
        Me.txtLink.Location = New System.Drawing.Point(99, 188)
        Me.txtLink.MaxLength = 250
        Me.txtLink.Name = "txtLink"
        Me.txtLink.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLink.Size = New System.Drawing.Size(547, 20)
        Me.txtLink.TabIndex = 57
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(374, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "SampleType"
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(461, 83)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(185, 21)
        Me.cboType.TabIndex = 58
        '
        'frmSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 301)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.btnLink)
        Me.Controls.Add(Me.txtLink)
        Me.Controls.Add(Me.btnNowReturn_d)
        Me.Controls.Add(Me.btnNowScrap_d)
        Me.Controls.Add(Me.txtReturn_d)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboLoca)
        Me.Controls.Add(Me.txtScrap_d)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCreate_d)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSample_n)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCustomer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Name = "frmSample"
        Me.Text = "Sample"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSample_n As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCreate_d As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtScrap_d As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboLoca As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtReturn_d As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnNowScrap_d As System.Windows.Forms.Button
    Friend WithEvents btnNowReturn_d As System.Windows.Forms.Button
    Friend WithEvents btnLink As System.Windows.Forms.Button
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
End Class
