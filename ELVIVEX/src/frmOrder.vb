' Declares part of a Windows Forms order form: public fields other code can read or set (integer
' identifiers, a reference to a frmPart form, a help-desk flag and an order type string), a
' private load flag, the designer-declared controls, and the disposal of the form's component
' container.
Imports ELVIVEX.GlobaleKonstanten
Imports BriteVan
Imports listlabel11unicode
Imports System.Data.OleDb

Partial Public Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Integer field, zero until something assigns it.
    ''' </summary>
    Public intID As Integer

    ''' <summary>
    ''' Holds Nothing until a frmPart instance is assigned, so code using it must check for Nothing
    ''' first.
    ''' </summary>
    Public frmListe As frmPart

    Public intMachID As Integer
    Public intAdreID As Integer

    ''' <summary>
    ''' False by default.
    ''' </summary>
    Public blnHelpDesk As Boolean

    ''' <summary>
    ''' WithEvents fields let any handler with a Handles clause on these controls attach
    ''' automatically whenever a control is assigned to the field.
    ''' </summary>
    Friend WithEvents cboWarranty As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label

    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents btnCust As System.Windows.Forms.Button
    Friend WithEvents btnWOrdNeuMach As System.Windows.Forms.Button

    ''' <summary>
    ''' A class-level Dim is Private, so only this class can change it; it starts as False.
    ''' </summary>
    Dim blnLoadDone As Boolean

    Friend WithEvents btnEditStatus As System.Windows.Forms.Button
    Friend WithEvents btnChangeStatus As System.Windows.Forms.Button
    Friend WithEvents grdUpDown As clsDatagrid
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLeitwegID As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Nothing until assigned, so string comparisons on it must allow for Nothing.
    ''' </summary>
    Public strOrderType As String

    ''' <summary>
    ''' InitializeComponent creates and assigns the controls, so every control field holds Nothing
    ''' until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose call; the finalizer path
        ' passes False and skips them, and the Nothing check covers a form that never created a
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both paths so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblQUOTE_n As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents pagOrderDet As System.Windows.Forms.TabPage
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblRespeng As System.Windows.Forms.Label
    Friend WithEvents lblRepsale As System.Windows.Forms.Label
    Friend WithEvents lblPO As System.Windows.Forms.Label
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents lblProblem As System.Windows.Forms.Label
    Friend WithEvents txtProblem As System.Windows.Forms.TextBox
    Friend WithEvents lblTERMIN As System.Windows.Forms.Label
    Friend WithEvents lblDATEIN As System.Windows.Forms.Label
    Friend WithEvents lblPRIORITY As System.Windows.Forms.Label
    Friend WithEvents lblDeliTime As System.Windows.Forms.Label
    Friend WithEvents txtDeliTime As System.Windows.Forms.TextBox
    Friend WithEvents lblShipping As System.Windows.Forms.Label
    Friend WithEvents lblPrices As System.Windows.Forms.Label
    Friend WithEvents lblPayment As System.Windows.Forms.Label
    Friend WithEvents lblValidity As System.Windows.Forms.Label
    Friend WithEvents lblothers As System.Windows.Forms.Label
    Friend WithEvents txtothers As System.Windows.Forms.TextBox
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents lblProdLine As System.Windows.Forms.Label
    Friend WithEvents lblPrint_Rem As System.Windows.Forms.Label
    Friend WithEvents txtPrint_Rem As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
End Class
