Option Strict Off
Option Explicit On
Partial Class frmOrderDetXL
    Inherits System.Windows.Forms.Form
#Region " Vom Windows Form Designer generierter Code "

    'Die Form überschreibt den Löschvorgang der Basisklasse.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents lblDelivery_d As System.Windows.Forms.Label
    Friend WithEvents lblReturn_d As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblUSReturn_d As System.Windows.Forms.Label
    Friend WithEvents lblReceiveInstruction As System.Windows.Forms.Label
    Friend WithEvents txtPart_n As System.Windows.Forms.TextBox
    Friend WithEvents txtDelivery_d As System.Windows.Forms.TextBox
    Friend WithEvents txtReturn_d As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtUSReturn_d As System.Windows.Forms.TextBox
    Friend WithEvents txtReceiveInstruction As System.Windows.Forms.TextBox
    Friend WithEvents cboPrice_Type As BriteVan.clsComboBox
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkBooked As System.Windows.Forms.CheckBox
    Friend WithEvents chkBook As System.Windows.Forms.CheckBox
    Friend WithEvents cboProdLine As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents txtLoan_n As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboSE_Comment As System.Windows.Forms.ComboBox
    Friend WithEvents txtPV_d As System.Windows.Forms.TextBox
    Friend WithEvents txtPV_Nr As System.Windows.Forms.TextBox
    Friend WithEvents txtPV_Text As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkPV_Track As System.Windows.Forms.CheckBox
    Friend WithEvents btnPart As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblSN = New System.Windows.Forms.Label
        Me.lblDelivery_d = New System.Windows.Forms.Label
        Me.lblReturn_d = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblUSReturn_d = New System.Windows.Forms.Label
        Me.lblReceiveInstruction = New System.Windows.Forms.Label
        Me.txtPart_n = New System.Windows.Forms.TextBox
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.txtDelivery_d = New System.Windows.Forms.TextBox
        Me.txtReturn_d = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtUSReturn_d = New System.Windows.Forms.TextBox
        Me.txtReceiveInstruction = New System.Windows.Forms.TextBox
        Me.cboPrice_Type = New BriteVan.clsComboBox
        Me.cboActivity = New BriteVan.clsComboBox
        Me.btnItem = New System.Windows.Forms.Button
        Me.txtItemDesc = New System.Windows.Forms.TextBox
        Me.txtLoan_n = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkBooked = New System.Windows.Forms.CheckBox
        Me.chkBook = New System.Windows.Forms.CheckBox
        Me.cboProdLine = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPlace = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboSE_Comment = New System.Windows.Forms.ComboBox
        Me.txtPV_d = New System.Windows.Forms.TextBox
        Me.txtPV_Nr = New System.Windows.Forms.TextBox
        Me.txtPV_Text = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkPV_Track = New System.Windows.Forms.CheckBox
        Me.btnPart = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(232, 8)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(48, 23)
        Me.lblSN.TabIndex = 14
        Me.lblSN.Text = "SN"
        '
        'lblDelivery_d
        '
        Me.lblDelivery_d.Location = New System.Drawing.Point(8, 136)
        Me.lblDelivery_d.Name = "lblDelivery_d"
        Me.lblDelivery_d.TabIndex = 22
        Me.lblDelivery_d.Text = "Delivery_d"
        '
        'lblReturn_d
        '
        Me.lblReturn_d.Location = New System.Drawing.Point(8, 160)
        Me.lblReturn_d.Name = "lblReturn_d"
        Me.lblReturn_d.TabIndex = 24
        Me.lblReturn_d.Text = "Return_d"
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(8, 280)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.TabIndex = 26
        Me.lblComment.Text = "Comment"
        '
        'lblUSReturn_d
        '
        Me.lblUSReturn_d.Location = New System.Drawing.Point(8, 184)
        Me.lblUSReturn_d.Name = "lblUSReturn_d"
        Me.lblUSReturn_d.TabIndex = 28
        Me.lblUSReturn_d.Text = "OEMReturn_d"
        '
        'lblReceiveInstruction
        '
        Me.lblReceiveInstruction.Location = New System.Drawing.Point(8, 216)
        Me.lblReceiveInstruction.Name = "lblReceiveInstruction"
        Me.lblReceiveInstruction.TabIndex = 40
        Me.lblReceiveInstruction.Text = "ReceiveInstruction"
        '
        'txtPart_n
        '
        Me.txtPart_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPart_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtPart_n.Location = New System.Drawing.Point(128, 32)
        Me.txtPart_n.MaxLength = 25
        Me.txtPart_n.Name = "txtPart_n"
        Me.txtPart_n.TabIndex = 4
        Me.txtPart_n.Text = ""
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(232, 32)
        Me.txtSN.MaxLength = 20
        Me.txtSN.Name = "txtSN"
        Me.txtSN.TabIndex = 5
        Me.txtSN.Text = ""
        '
        'txtDelivery_d
        '
        Me.txtDelivery_d.Location = New System.Drawing.Point(112, 136)
        Me.txtDelivery_d.Name = "txtDelivery_d"
        Me.txtDelivery_d.TabIndex = 11
        Me.txtDelivery_d.Text = ""
        '
        'txtReturn_d
        '
        Me.txtReturn_d.Location = New System.Drawing.Point(112, 160)
        Me.txtReturn_d.Name = "txtReturn_d"
        Me.txtReturn_d.TabIndex = 14
        Me.txtReturn_d.Text = ""
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(112, 280)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(608, 136)
        Me.txtComment.TabIndex = 20
        Me.txtComment.Text = ""
        '
        'txtUSReturn_d
        '
        Me.txtUSReturn_d.Location = New System.Drawing.Point(112, 184)
        Me.txtUSReturn_d.Name = "txtUSReturn_d"
        Me.txtUSReturn_d.TabIndex = 16
        Me.txtUSReturn_d.Text = ""
        '
        'txtReceiveInstruction
        '
        Me.txtReceiveInstruction.Location = New System.Drawing.Point(112, 216)
        Me.txtReceiveInstruction.MaxLength = 250
        Me.txtReceiveInstruction.Name = "txtReceiveInstruction"
        Me.txtReceiveInstruction.Size = New System.Drawing.Size(448, 20)
        Me.txtReceiveInstruction.TabIndex = 18
        Me.txtReceiveInstruction.Text = ""
        '
        'cboPrice_Type
        '
        Me.cboPrice_Type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPrice_Type.DropDownWidth = 150
        Me.cboPrice_Type.Location = New System.Drawing.Point(504, 32)
        Me.cboPrice_Type.MaxDropDownItems = 20
        Me.cboPrice_Type.Name = "cboPrice_Type"
        Me.cboPrice_Type.Size = New System.Drawing.Size(56, 21)
        Me.cboPrice_Type.TabIndex = 8
        '
        'cboActivity
        '
        Me.cboActivity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboActivity.DropDownWidth = 150
        Me.cboActivity.Location = New System.Drawing.Point(336, 32)
        Me.cboActivity.MaxDropDownItems = 20
        Me.cboActivity.Name = "cboActivity"
        Me.cboActivity.Size = New System.Drawing.Size(40, 21)
        Me.cboActivity.TabIndex = 6
        '
        'btnItem
        '
        Me.btnItem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnItem.Location = New System.Drawing.Point(8, 8)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(120, 23)
        Me.btnItem.TabIndex = 1
        Me.btnItem.Text = "Loaner"
        '
        'txtItemDesc
        '
        Me.txtItemDesc.Location = New System.Drawing.Point(8, 56)
        Me.txtItemDesc.Name = "txtItemDesc"
        Me.txtItemDesc.Size = New System.Drawing.Size(368, 20)
        Me.txtItemDesc.TabIndex = 9
        Me.txtItemDesc.Text = ""
        '
        'txtLoan_n
        '
        Me.txtLoan_n.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtLoan_n.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtLoan_n.Location = New System.Drawing.Point(8, 32)
        Me.txtLoan_n.Name = "txtLoan_n"
        Me.txtLoan_n.Size = New System.Drawing.Size(120, 20)
        Me.txtLoan_n.TabIndex = 3
        Me.txtLoan_n.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(504, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Price_Type"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(384, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Price"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(384, 32)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(112, 20)
        Me.txtPrice.TabIndex = 7
        Me.txtPrice.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(336, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "Activity"
        '
        'chkBooked
        '
        Me.chkBooked.Location = New System.Drawing.Point(608, 48)
        Me.chkBooked.Name = "chkBooked"
        Me.chkBooked.TabIndex = 22
        Me.chkBooked.Text = "Booked"
        '
        'chkBook
        '
        Me.chkBook.Checked = True
        Me.chkBook.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBook.Location = New System.Drawing.Point(608, 24)
        Me.chkBook.Name = "chkBook"
        Me.chkBook.TabIndex = 21
        Me.chkBook.Text = "Book"
        '
        'cboProdLine
        '
        Me.cboProdLine.DropDownWidth = 150
        Me.cboProdLine.Location = New System.Drawing.Point(112, 88)
        Me.cboProdLine.MaxDropDownItems = 20
        Me.cboProdLine.Name = "cboProdLine"
        Me.cboProdLine.Size = New System.Drawing.Size(264, 21)
        Me.cboProdLine.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 222
        Me.Label4.Text = "ProdLine"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSpeichern.Location = New System.Drawing.Point(640, 432)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 23)
        Me.btnSpeichern.TabIndex = 24
        Me.btnSpeichern.Text = "Save"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbbrechen.Location = New System.Drawing.Point(560, 432)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.TabIndex = 23
        Me.btnAbbrechen.Text = "Cancel"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(384, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 226
        Me.Label5.Text = "Place"
        '
        'txtPlace
        '
        Me.txtPlace.Location = New System.Drawing.Point(432, 56)
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.ReadOnly = True
        Me.txtPlace.Size = New System.Drawing.Size(128, 20)
        Me.txtPlace.TabIndex = 227
        Me.txtPlace.TabStop = False
        Me.txtPlace.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 228
        Me.Label6.Text = "SE_Comment"
        '
        'cboSE_Comment
        '
        Me.cboSE_Comment.DropDownWidth = 150
        Me.cboSE_Comment.Location = New System.Drawing.Point(112, 240)
        Me.cboSE_Comment.MaxDropDownItems = 20
        Me.cboSE_Comment.Name = "cboSE_Comment"
        Me.cboSE_Comment.Size = New System.Drawing.Size(448, 21)
        Me.cboSE_Comment.TabIndex = 19
        '
        'txtPV_d
        '
        Me.txtPV_d.Location = New System.Drawing.Point(352, 136)
        Me.txtPV_d.MaxLength = 10
        Me.txtPV_d.Name = "txtPV_d"
        Me.txtPV_d.TabIndex = 12
        Me.txtPV_d.Text = ""
        '
        'txtPV_Nr
        '
        Me.txtPV_Nr.Location = New System.Drawing.Point(352, 160)
        Me.txtPV_Nr.MaxLength = 50
        Me.txtPV_Nr.Name = "txtPV_Nr"
        Me.txtPV_Nr.TabIndex = 15
        Me.txtPV_Nr.Text = ""
        '
        'txtPV_Text
        '
        Me.txtPV_Text.Location = New System.Drawing.Point(352, 184)
        Me.txtPV_Text.MaxLength = 50
        Me.txtPV_Text.Name = "txtPV_Text"
        Me.txtPV_Text.Size = New System.Drawing.Size(208, 20)
        Me.txtPV_Text.TabIndex = 17
        Me.txtPV_Text.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(248, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 230
        Me.Label7.Text = "PV_d"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(248, 160)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 232
        Me.Label8.Text = "PV_Nr"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(248, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 234
        Me.Label9.Text = "PV_Text"
        '
        'chkPV_Track
        '
        Me.chkPV_Track.Location = New System.Drawing.Point(488, 136)
        Me.chkPV_Track.Name = "chkPV_Track"
        Me.chkPV_Track.TabIndex = 13
        Me.chkPV_Track.Text = "PV_Track"
        '
        'btnPart
        '
        Me.btnPart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPart.Location = New System.Drawing.Point(136, 8)
        Me.btnPart.Name = "btnPart"
        Me.btnPart.Size = New System.Drawing.Size(88, 23)
        Me.btnPart.TabIndex = 2
        Me.btnPart.Text = "Part"
        '
        'frmOrderDetXL
        '
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 477)
        Me.Controls.Add(Me.btnPart)
        Me.Controls.Add(Me.chkPV_Track)
        Me.Controls.Add(Me.txtPV_d)
        Me.Controls.Add(Me.txtPV_Nr)
        Me.Controls.Add(Me.txtPV_Text)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboSE_Comment)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPlace)
        Me.Controls.Add(Me.txtItemDesc)
        Me.Controls.Add(Me.txtLoan_n)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.txtPart_n)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.txtDelivery_d)
        Me.Controls.Add(Me.txtReturn_d)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.txtUSReturn_d)
        Me.Controls.Add(Me.txtReceiveInstruction)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.cboProdLine)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkBook)
        Me.Controls.Add(Me.chkBooked)
        Me.Controls.Add(Me.cboPrice_Type)
        Me.Controls.Add(Me.cboActivity)
        Me.Controls.Add(Me.btnItem)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblDelivery_d)
        Me.Controls.Add(Me.lblReturn_d)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.lblUSReturn_d)
        Me.Controls.Add(Me.lblReceiveInstruction)
        Me.Name = "frmOrderDetXL"
        Me.Text = "Loaner Det"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
