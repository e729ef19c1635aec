Partial Class frmQuoteSales
	Inherits System.Windows.Forms.Form

    Public intID As Integer
    Public intAdreID As Integer
    Public frmListe As frmPart
    Public intMachID As Integer
    Friend WithEvents cboWarranty As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private blnLoadDone As Boolean
    Friend WithEvents btnPrintSalesQuote As System.Windows.Forms.Button
    Friend WithEvents txtProdukt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkAGB As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrintSalesQuoteLogo As System.Windows.Forms.Button
    Public strActivity As String


#Region "Vom Windows Form Designer generierter Code "
    Public Sub New()
        InitializeComponent()
    End Sub

	'Das Formular überschreibt den Löschvorgang für die Komponentenliste.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

	'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblQUOTE_n As System.Windows.Forms.Label
    Friend WithEvents txtQUOTE_n As System.Windows.Forms.TextBox
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents lblProblem As System.Windows.Forms.Label
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents lblDATEIN As System.Windows.Forms.Label
    Friend WithEvents lblDeliTime As System.Windows.Forms.Label
    Friend WithEvents txtDeliTime As System.Windows.Forms.TextBox
    Friend WithEvents lblShipping As System.Windows.Forms.Label
    Friend WithEvents lblPrices As System.Windows.Forms.Label
    Friend WithEvents lblPayment As System.Windows.Forms.Label
    Friend WithEvents lblValidity As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtQuote_Term As System.Windows.Forms.TextBox
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents grdListe As BriteVan.clsDatagrid
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblContrType As System.Windows.Forms.Label
    Friend WithEvents txtContrType As System.Windows.Forms.TextBox
    Friend WithEvents lblContStart As System.Windows.Forms.Label
    Friend WithEvents cboActivity As BriteVan.clsComboBox
    Friend WithEvents cboPayment As System.Windows.Forms.ComboBox
    Friend WithEvents cboValidity As System.Windows.Forms.ComboBox
    Friend WithEvents cboShipping As System.Windows.Forms.ComboBox
    Friend WithEvents cboPrices As System.Windows.Forms.ComboBox
    Friend WithEvents cboOrder_type As BriteVan.clsComboBox
	Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnToOrder As System.Windows.Forms.Button
    Friend WithEvents btnDupl As System.Windows.Forms.Button
	Friend WithEvents btnQuoNeu As System.Windows.Forms.Button
    Friend WithEvents btnQuoBearbeiten As System.Windows.Forms.Button
    Friend WithEvents cboCurrency As BriteVan.clsComboBox
    Friend WithEvents txtSCTerms As System.Windows.Forms.TextBox
    Friend WithEvents btnQuoteTerm As System.Windows.Forms.Button
    Friend WithEvents btnSCTerms As System.Windows.Forms.Button
    Friend WithEvents txtContEnd_d As System.Windows.Forms.TextBox
    Friend WithEvents txtContStart_d As System.Windows.Forms.TextBox
    Friend WithEvents txtDATEIN_d As System.Windows.Forms.TextBox
    Friend WithEvents txtSumme As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSalesDok As System.Windows.Forms.TextBox
    Friend WithEvents txtQuote_ad As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVAT_Num As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSalesDok As System.Windows.Forms.Button
    Friend WithEvents btnAddProduct As System.Windows.Forms.Button
    Friend WithEvents cboContact As System.Windows.Forms.ComboBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents btnCust As System.Windows.Forms.Button
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnPrintSC As System.Windows.Forms.Button
    Friend WithEvents btnQuoDetLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnPrintQuoteLogo As System.Windows.Forms.Button
    Friend WithEvents btnPrintSCQLogo As System.Windows.Forms.Button
    Friend WithEvents cboSystem As System.Windows.Forms.ComboBox
    Friend WithEvents lblSYSTEM As System.Windows.Forms.Label
#End Region

    Private Const wdGoToBookmark As Integer = -1
    Private Const wdCell As Integer = 12
    Private Const wdLine As Integer = 5
    Private Const wdCharacter As Integer = 1
    Private Const wdExtend As Integer = 1
End Class
