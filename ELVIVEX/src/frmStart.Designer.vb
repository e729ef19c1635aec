<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents picFW As System.Windows.Forms.PictureBox
    Friend WithEvents picHintergrund As System.Windows.Forms.PictureBox
    Friend WithEvents lnkMandant As BriteVan.clsLinkLabel
    Friend WithEvents lnkParameter As BriteVan.clsLinkLabel
    Friend WithEvents lnkPart As BriteVan.clsLinkLabel
    Friend WithEvents lnkWiedervorlage As BriteVan.clsLinkLabel
    Friend WithEvents lblExtras As System.Windows.Forms.Label
    Friend WithEvents lblStammdaten As System.Windows.Forms.Label
    Friend WithEvents lblBewegungsdaten As System.Windows.Forms.Label
    Friend WithEvents lnkSuchen As BriteVan.clsLinkLabel
    Friend WithEvents lnkNeu As BriteVan.clsLinkLabel
    Friend WithEvents lnkBaum As BriteVan.clsLinkLabel
    Friend WithEvents picNeu As BriteVan.clsLinkPictureBox
    Friend WithEvents picSuchen As BriteVan.clsLinkPictureBox
    Friend WithEvents picWiedervorlage As BriteVan.clsLinkPictureBox
    Friend WithEvents picMandant As BriteVan.clsLinkPictureBox
    Friend WithEvents picParameter As BriteVan.clsLinkPictureBox
    Friend WithEvents picBaum As BriteVan.clsLinkPictureBox
    Friend WithEvents picUser As BriteVan.clsLinkPictureBox
    Friend WithEvents picAnrede As BriteVan.clsLinkPictureBox
    Friend WithEvents picStatistik As BriteVan.clsLinkPictureBox
    Friend WithEvents picOutlook As BriteVan.clsLinkPictureBox
    Friend WithEvents picSyncro As BriteVan.clsLinkPictureBox
    Friend WithEvents lnkStatistik As BriteVan.clsLinkLabel
    Friend WithEvents lnkOutlook As BriteVan.clsLinkLabel
    Friend WithEvents lnkSyncro As BriteVan.clsLinkLabel
    Friend WithEvents lnkMaschine As BriteVan.clsLinkLabel
    Friend WithEvents lnkLoans As BriteVan.clsLinkLabel
    Friend WithEvents lnkQuote As BriteVan.clsLinkLabel
    Friend WithEvents lnkOrder As BriteVan.clsLinkLabel
    Friend WithEvents lnkVendor As BriteVan.clsLinkLabel
    Friend WithEvents picLoans As BriteVan.clsLinkPictureBox
    Friend WithEvents picQuote As BriteVan.clsLinkPictureBox
    Friend WithEvents picOrder As BriteVan.clsLinkPictureBox
    Friend WithEvents lnkSearch As BriteVan.clsLinkLabel
    Friend WithEvents picSearch As BriteVan.clsLinkPictureBox
    Friend WithEvents picVendor As BriteVan.clsLinkPictureBox
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
      Me.picFW = New System.Windows.Forms.PictureBox
      Me.picHintergrund = New System.Windows.Forms.PictureBox
      Me.lnkMandant = New BriteVan.clsLinkLabel
      Me.lnkParameter = New BriteVan.clsLinkLabel
      Me.lnkPart = New BriteVan.clsLinkLabel
      Me.lnkMaschine = New BriteVan.clsLinkLabel
      Me.lnkSuchen = New BriteVan.clsLinkLabel
      Me.lnkWiedervorlage = New BriteVan.clsLinkLabel
      Me.lblExtras = New System.Windows.Forms.Label
      Me.lblStammdaten = New System.Windows.Forms.Label
      Me.lblBewegungsdaten = New System.Windows.Forms.Label
      Me.lnkNeu = New BriteVan.clsLinkLabel
      Me.lnkBaum = New BriteVan.clsLinkLabel
      Me.picNeu = New BriteVan.clsLinkPictureBox
      Me.picWiedervorlage = New BriteVan.clsLinkPictureBox
      Me.picMandant = New BriteVan.clsLinkPictureBox
      Me.picParameter = New BriteVan.clsLinkPictureBox
      Me.picSuchen = New BriteVan.clsLinkPictureBox
      Me.picBaum = New BriteVan.clsLinkPictureBox
      Me.picUser = New BriteVan.clsLinkPictureBox
      Me.picAnrede = New BriteVan.clsLinkPictureBox
      Me.picStatistik = New BriteVan.clsLinkPictureBox
      Me.lnkStatistik = New BriteVan.clsLinkLabel
      Me.picOutlook = New BriteVan.clsLinkPictureBox
      Me.lnkOutlook = New BriteVan.clsLinkLabel
      Me.picSyncro = New BriteVan.clsLinkPictureBox
      Me.lnkSyncro = New BriteVan.clsLinkLabel
      Me.lnkLoans = New BriteVan.clsLinkLabel
      Me.lnkQuote = New BriteVan.clsLinkLabel
      Me.lnkOrder = New BriteVan.clsLinkLabel
      Me.picLoans = New BriteVan.clsLinkPictureBox
      Me.picQuote = New BriteVan.clsLinkPictureBox
      Me.picOrder = New BriteVan.clsLinkPictureBox
      Me.lnkVendor = New BriteVan.clsLinkLabel
      Me.picVendor = New BriteVan.clsLinkPictureBox
      Me.lnkSearch = New BriteVan.clsLinkLabel
      Me.picSearch = New BriteVan.clsLinkPictureBox
      CType(Me.picFW, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picHintergrund, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picNeu, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picWiedervorlage, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picMandant, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picParameter, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picSuchen, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picBaum, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picUser, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picAnrede, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picStatistik, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picOutlook, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picSyncro, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picLoans, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picQuote, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picOrder, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picVendor, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picSearch, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'picFW
      '
      Me.picFW.Image = CType(resources.GetObject("picFW.Image"), System.Drawing.Image)
      Me.picFW.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picFW.Location = New System.Drawing.Point(744, 560)
      Me.picFW.Name = "picFW"
      Me.picFW.Size = New System.Drawing.Size(232, 56)
      Me.picFW.TabIndex = 0
      Me.picFW.TabStop = False
      '
      'picHintergrund
      '
      Me.picHintergrund.Image = CType(resources.GetObject("picHintergrund.Image"), System.Drawing.Image)
      Me.picHintergrund.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picHintergrund.Location = New System.Drawing.Point(8, 0)
      Me.picHintergrund.Name = "picHintergrund"
      Me.picHintergrund.Size = New System.Drawing.Size(992, 512)
      Me.picHintergrund.TabIndex = 16
      Me.picHintergrund.TabStop = False
      '
      'lnkMandant
      '
      Me.lnkMandant.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkMandant.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkMandant.Location = New System.Drawing.Point(696, 174)
      Me.lnkMandant.Name = "lnkMandant"
      Me.lnkMandant.Size = New System.Drawing.Size(90, 23)
      Me.lnkMandant.TabIndex = 12
      Me.lnkMandant.Text = "Change client"
      '
      'lnkParameter
      '
      Me.lnkParameter.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkParameter.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkParameter.Location = New System.Drawing.Point(696, 216)
      Me.lnkParameter.Name = "lnkParameter"
      Me.lnkParameter.Size = New System.Drawing.Size(72, 23)
      Me.lnkParameter.TabIndex = 13
      Me.lnkParameter.Text = "Parameter"
      '
      'lnkPart
      '
      Me.lnkPart.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkPart.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkPart.Location = New System.Drawing.Point(488, 176)
      Me.lnkPart.Name = "lnkPart"
      Me.lnkPart.Size = New System.Drawing.Size(120, 23)
      Me.lnkPart.TabIndex = 6
      Me.lnkPart.Text = "Search Parts"
      '
      'lnkMaschine
      '
      Me.lnkMaschine.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkMaschine.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkMaschine.Location = New System.Drawing.Point(488, 224)
      Me.lnkMaschine.Name = "lnkMaschine"
      Me.lnkMaschine.Size = New System.Drawing.Size(112, 23)
      Me.lnkMaschine.TabIndex = 7
      Me.lnkMaschine.Text = "Search Maschine"
      '
      'lnkSuchen
      '
      Me.lnkSuchen.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkSuchen.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lnkSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkSuchen.Location = New System.Drawing.Point(248, 222)
      Me.lnkSuchen.Name = "lnkSuchen"
      Me.lnkSuchen.Size = New System.Drawing.Size(120, 23)
      Me.lnkSuchen.TabIndex = 2
      Me.lnkSuchen.Text = "Search Customer"
      '
      'lnkWiedervorlage
      '
      Me.lnkWiedervorlage.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkWiedervorlage.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkWiedervorlage.Location = New System.Drawing.Point(248, 270)
      Me.lnkWiedervorlage.Name = "lnkWiedervorlage"
      Me.lnkWiedervorlage.Size = New System.Drawing.Size(96, 23)
      Me.lnkWiedervorlage.TabIndex = 3
      Me.lnkWiedervorlage.Text = "Reminder list"
      '
      'lblExtras
      '
      Me.lblExtras.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Underline)
      Me.lblExtras.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lblExtras.Location = New System.Drawing.Point(632, 104)
      Me.lblExtras.Name = "lblExtras"
      Me.lblExtras.Size = New System.Drawing.Size(176, 40)
      Me.lblExtras.TabIndex = 19
      Me.lblExtras.Text = "Extras"
      '
      'lblStammdaten
      '
      Me.lblStammdaten.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Underline)
      Me.lblStammdaten.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lblStammdaten.Location = New System.Drawing.Point(416, 104)
      Me.lblStammdaten.Name = "lblStammdaten"
      Me.lblStammdaten.Size = New System.Drawing.Size(176, 40)
      Me.lblStammdaten.TabIndex = 18
      Me.lblStammdaten.Text = "Service"
      '
      'lblBewegungsdaten
      '
      Me.lblBewegungsdaten.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Underline)
      Me.lblBewegungsdaten.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lblBewegungsdaten.Location = New System.Drawing.Point(184, 104)
      Me.lblBewegungsdaten.Name = "lblBewegungsdaten"
      Me.lblBewegungsdaten.Size = New System.Drawing.Size(176, 40)
      Me.lblBewegungsdaten.TabIndex = 17
      Me.lblBewegungsdaten.Text = "Sales"
      '
      'lnkNeu
      '
      Me.lnkNeu.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkNeu.Location = New System.Drawing.Point(248, 174)
      Me.lnkNeu.Name = "lnkNeu"
      Me.lnkNeu.Size = New System.Drawing.Size(104, 23)
      Me.lnkNeu.TabIndex = 1
      Me.lnkNeu.Text = "New Contact"
      '
      'lnkBaum
      '
      Me.lnkBaum.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkBaum.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkBaum.Location = New System.Drawing.Point(248, 318)
      Me.lnkBaum.Name = "lnkBaum"
      Me.lnkBaum.Size = New System.Drawing.Size(88, 23)
      Me.lnkBaum.TabIndex = 4
      Me.lnkBaum.Text = "Treeview"
      '
      'picNeu
      '
      Me.picNeu.Image = CType(resources.GetObject("picNeu.Image"), System.Drawing.Image)
      Me.picNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picNeu.Location = New System.Drawing.Point(168, 153)
      Me.picNeu.Name = "picNeu"
      Me.picNeu.Size = New System.Drawing.Size(48, 48)
      Me.picNeu.TabIndex = 34
      Me.picNeu.TabStop = False
      '
      'picWiedervorlage
      '
      Me.picWiedervorlage.Image = CType(resources.GetObject("picWiedervorlage.Image"), System.Drawing.Image)
      Me.picWiedervorlage.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picWiedervorlage.Location = New System.Drawing.Point(168, 248)
      Me.picWiedervorlage.Name = "picWiedervorlage"
      Me.picWiedervorlage.Size = New System.Drawing.Size(48, 48)
      Me.picWiedervorlage.TabIndex = 35
      Me.picWiedervorlage.TabStop = False
      '
      'picMandant
      '
      Me.picMandant.Image = CType(resources.GetObject("picMandant.Image"), System.Drawing.Image)
      Me.picMandant.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picMandant.Location = New System.Drawing.Point(640, 166)
      Me.picMandant.Name = "picMandant"
      Me.picMandant.Size = New System.Drawing.Size(32, 32)
      Me.picMandant.TabIndex = 37
      Me.picMandant.TabStop = False
      '
      'picParameter
      '
      Me.picParameter.Image = CType(resources.GetObject("picParameter.Image"), System.Drawing.Image)
      Me.picParameter.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picParameter.Location = New System.Drawing.Point(632, 200)
      Me.picParameter.Name = "picParameter"
      Me.picParameter.Size = New System.Drawing.Size(48, 50)
      Me.picParameter.TabIndex = 38
      Me.picParameter.TabStop = False
      '
      'picSuchen
      '
      Me.picSuchen.Image = CType(resources.GetObject("picSuchen.Image"), System.Drawing.Image)
      Me.picSuchen.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picSuchen.Location = New System.Drawing.Point(168, 200)
      Me.picSuchen.Name = "picSuchen"
      Me.picSuchen.Size = New System.Drawing.Size(48, 48)
      Me.picSuchen.TabIndex = 39
      Me.picSuchen.TabStop = False
      '
      'picBaum
      '
      Me.picBaum.Image = CType(resources.GetObject("picBaum.Image"), System.Drawing.Image)
      Me.picBaum.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picBaum.Location = New System.Drawing.Point(176, 312)
      Me.picBaum.Name = "picBaum"
      Me.picBaum.Size = New System.Drawing.Size(40, 40)
      Me.picBaum.TabIndex = 40
      Me.picBaum.TabStop = False
      '
      'picUser
      '
      Me.picUser.Image = CType(resources.GetObject("picUser.Image"), System.Drawing.Image)
      Me.picUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picUser.Location = New System.Drawing.Point(400, 198)
      Me.picUser.Name = "picUser"
      Me.picUser.Size = New System.Drawing.Size(56, 48)
      Me.picUser.TabIndex = 46
      Me.picUser.TabStop = False
      '
      'picAnrede
      '
      Me.picAnrede.Image = CType(resources.GetObject("picAnrede.Image"), System.Drawing.Image)
      Me.picAnrede.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picAnrede.Location = New System.Drawing.Point(400, 150)
      Me.picAnrede.Name = "picAnrede"
      Me.picAnrede.Size = New System.Drawing.Size(72, 46)
      Me.picAnrede.TabIndex = 47
      Me.picAnrede.TabStop = False
      '
      'picStatistik
      '
      Me.picStatistik.Image = CType(resources.GetObject("picStatistik.Image"), System.Drawing.Image)
      Me.picStatistik.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picStatistik.Location = New System.Drawing.Point(632, 248)
      Me.picStatistik.Name = "picStatistik"
      Me.picStatistik.Size = New System.Drawing.Size(48, 48)
      Me.picStatistik.TabIndex = 49
      Me.picStatistik.TabStop = False
      '
      'lnkStatistik
      '
      Me.lnkStatistik.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkStatistik.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkStatistik.Location = New System.Drawing.Point(696, 264)
      Me.lnkStatistik.Name = "lnkStatistik"
      Me.lnkStatistik.Size = New System.Drawing.Size(72, 23)
      Me.lnkStatistik.TabIndex = 14
      Me.lnkStatistik.Text = "Reports"
      '
      'picOutlook
      '
      Me.picOutlook.Image = CType(resources.GetObject("picOutlook.Image"), System.Drawing.Image)
      Me.picOutlook.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picOutlook.Location = New System.Drawing.Point(168, 360)
      Me.picOutlook.Name = "picOutlook"
      Me.picOutlook.Size = New System.Drawing.Size(40, 40)
      Me.picOutlook.TabIndex = 51
      Me.picOutlook.TabStop = False
      Me.picOutlook.Visible = False
      '
      'lnkOutlook
      '
      Me.lnkOutlook.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkOutlook.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkOutlook.Location = New System.Drawing.Point(248, 368)
      Me.lnkOutlook.Name = "lnkOutlook"
      Me.lnkOutlook.Size = New System.Drawing.Size(112, 24)
      Me.lnkOutlook.TabIndex = 5
      Me.lnkOutlook.Text = "Outlook Import"
      Me.lnkOutlook.Visible = False
      '
      'picSyncro
      '
      Me.picSyncro.Image = CType(resources.GetObject("picSyncro.Image"), System.Drawing.Image)
      Me.picSyncro.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picSyncro.Location = New System.Drawing.Point(632, 304)
      Me.picSyncro.Name = "picSyncro"
      Me.picSyncro.Size = New System.Drawing.Size(48, 56)
      Me.picSyncro.TabIndex = 53
      Me.picSyncro.TabStop = False
      '
      'lnkSyncro
      '
      Me.lnkSyncro.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkSyncro.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkSyncro.Location = New System.Drawing.Point(696, 312)
      Me.lnkSyncro.Name = "lnkSyncro"
      Me.lnkSyncro.Size = New System.Drawing.Size(104, 23)
      Me.lnkSyncro.TabIndex = 15
      Me.lnkSyncro.Text = "Synchronization"
      '
      'lnkLoans
      '
      Me.lnkLoans.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkLoans.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkLoans.Location = New System.Drawing.Point(488, 272)
      Me.lnkLoans.Name = "lnkLoans"
      Me.lnkLoans.Size = New System.Drawing.Size(112, 23)
      Me.lnkLoans.TabIndex = 8
      Me.lnkLoans.Text = "Search Loaner"
      '
      'lnkQuote
      '
      Me.lnkQuote.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkQuote.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkQuote.Location = New System.Drawing.Point(488, 320)
      Me.lnkQuote.Name = "lnkQuote"
      Me.lnkQuote.Size = New System.Drawing.Size(112, 23)
      Me.lnkQuote.TabIndex = 9
      Me.lnkQuote.Text = "Search Quote"
      '
      'lnkOrder
      '
      Me.lnkOrder.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkOrder.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkOrder.Location = New System.Drawing.Point(488, 368)
      Me.lnkOrder.Name = "lnkOrder"
      Me.lnkOrder.Size = New System.Drawing.Size(112, 23)
      Me.lnkOrder.TabIndex = 10
      Me.lnkOrder.Text = "Search Order"
      '
      'picLoans
      '
      Me.picLoans.Image = CType(resources.GetObject("picLoans.Image"), System.Drawing.Image)
      Me.picLoans.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picLoans.Location = New System.Drawing.Point(408, 256)
      Me.picLoans.Name = "picLoans"
      Me.picLoans.Size = New System.Drawing.Size(56, 48)
      Me.picLoans.TabIndex = 61
      Me.picLoans.TabStop = False
      '
      'picQuote
      '
      Me.picQuote.Image = CType(resources.GetObject("picQuote.Image"), System.Drawing.Image)
      Me.picQuote.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picQuote.Location = New System.Drawing.Point(408, 304)
      Me.picQuote.Name = "picQuote"
      Me.picQuote.Size = New System.Drawing.Size(56, 48)
      Me.picQuote.TabIndex = 62
      Me.picQuote.TabStop = False
      '
      'picOrder
      '
      Me.picOrder.Image = CType(resources.GetObject("picOrder.Image"), System.Drawing.Image)
      Me.picOrder.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picOrder.Location = New System.Drawing.Point(408, 352)
      Me.picOrder.Name = "picOrder"
      Me.picOrder.Size = New System.Drawing.Size(56, 48)
      Me.picOrder.TabIndex = 63
      Me.picOrder.TabStop = False
      '
      'lnkVendor
      '
      Me.lnkVendor.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkVendor.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkVendor.Location = New System.Drawing.Point(488, 416)
      Me.lnkVendor.Name = "lnkVendor"
      Me.lnkVendor.Size = New System.Drawing.Size(112, 23)
      Me.lnkVendor.TabIndex = 11
      Me.lnkVendor.Text = "Search Vendor"
      '
      'picVendor
      '
      Me.picVendor.Image = CType(resources.GetObject("picVendor.Image"), System.Drawing.Image)
      Me.picVendor.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picVendor.Location = New System.Drawing.Point(408, 400)
      Me.picVendor.Name = "picVendor"
      Me.picVendor.Size = New System.Drawing.Size(56, 48)
      Me.picVendor.TabIndex = 65
      Me.picVendor.TabStop = False
      '
      'lnkSearch
      '
      Me.lnkSearch.Font = New System.Drawing.Font("Tahoma", 10.0!)
      Me.lnkSearch.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.lnkSearch.Location = New System.Drawing.Point(488, 470)
      Me.lnkSearch.Name = "lnkSearch"
      Me.lnkSearch.Size = New System.Drawing.Size(112, 23)
      Me.lnkSearch.TabIndex = 66
      Me.lnkSearch.Text = "Tech Search"
      '
      'picSearch
      '
      Me.picSearch.Image = CType(resources.GetObject("picSearch.Image"), System.Drawing.Image)
      Me.picSearch.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.picSearch.Location = New System.Drawing.Point(408, 454)
      Me.picSearch.Name = "picSearch"
      Me.picSearch.Size = New System.Drawing.Size(48, 48)
      Me.picSearch.TabIndex = 67
      Me.picSearch.TabStop = False
      '
      'frmStart
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.AutoScroll = True
      Me.BackColor = System.Drawing.SystemColors.ControlLightLight
      Me.ClientSize = New System.Drawing.Size(996, 644)
      Me.Controls.Add(Me.picSearch)
      Me.Controls.Add(Me.lnkSearch)
      Me.Controls.Add(Me.picVendor)
      Me.Controls.Add(Me.lnkVendor)
      Me.Controls.Add(Me.picOrder)
      Me.Controls.Add(Me.picQuote)
      Me.Controls.Add(Me.picLoans)
      Me.Controls.Add(Me.lnkOrder)
      Me.Controls.Add(Me.lnkQuote)
      Me.Controls.Add(Me.lnkLoans)
      Me.Controls.Add(Me.picSyncro)
      Me.Controls.Add(Me.lnkSyncro)
      Me.Controls.Add(Me.picOutlook)
      Me.Controls.Add(Me.lnkOutlook)
      Me.Controls.Add(Me.picStatistik)
      Me.Controls.Add(Me.lnkStatistik)
      Me.Controls.Add(Me.picAnrede)
      Me.Controls.Add(Me.picUser)
      Me.Controls.Add(Me.picBaum)
      Me.Controls.Add(Me.picSuchen)
      Me.Controls.Add(Me.picParameter)
      Me.Controls.Add(Me.picMandant)
      Me.Controls.Add(Me.picWiedervorlage)
      Me.Controls.Add(Me.picNeu)
      Me.Controls.Add(Me.lnkBaum)
      Me.Controls.Add(Me.lnkNeu)
      Me.Controls.Add(Me.lnkMandant)
      Me.Controls.Add(Me.lnkParameter)
      Me.Controls.Add(Me.lnkPart)
      Me.Controls.Add(Me.lnkMaschine)
      Me.Controls.Add(Me.lnkSuchen)
      Me.Controls.Add(Me.lnkWiedervorlage)
      Me.Controls.Add(Me.lblExtras)
      Me.Controls.Add(Me.lblStammdaten)
      Me.Controls.Add(Me.lblBewegungsdaten)
      Me.Controls.Add(Me.picHintergrund)
      Me.Controls.Add(Me.picFW)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MinimizeBox = False
      Me.Name = "frmStart"
      Me.Opacity = 0.5
      Me.Text = "Startseite"
      CType(Me.picFW, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picHintergrund, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picNeu, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picWiedervorlage, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picMandant, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picParameter, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picSuchen, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picBaum, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picUser, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picAnrede, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picStatistik, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picOutlook, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picSyncro, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picLoans, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picQuote, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picOrder, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picVendor, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picSearch, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub

End Class
