Partial Public Class frmKunde
    Inherits System.Windows.Forms.Form

    Public intID As Integer
    Public intMainID As Integer
    Public frmListe As Form
    Dim blnDirty As Boolean
    Dim blnShift As Boolean
    Dim blnInit As Boolean
    Private blnSaveErlaubt As Boolean

    Public cboCombo As ComboBox

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Assigning a different control to any WithEvents field moves its Handles bindings to the new
    ''' instance, and assigning Nothing detaches them. Friend access lets any code in the same
    ''' assembly reach these controls directly, not just this form.
    ''' </summary>
    Friend WithEvents pagSync As System.Windows.Forms.TabPage
    Friend WithEvents btnAddKenz6 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz6 As System.Windows.Forms.Button
    Friend WithEvents lblKen6 As System.Windows.Forms.Label
    Friend WithEvents lstKen6 As System.Windows.Forms.ListBox
    Friend WithEvents pagSamp As System.Windows.Forms.TabPage
    Friend WithEvents btnEditSamples As System.Windows.Forms.Button
    Friend WithEvents grdSamples As BriteVan.clsDatagrid
    Friend WithEvents chkXRechnung As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents grdLog As BriteVan.clsDatagrid

    ''' <summary>
    ''' InitializeComponent must run before any other code touches the controls. Until it does,
    ''' every WithEvents field below is Nothing, and their Handles event bindings are not attached
    ''' yet.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' This replaces the Form's Dispose(Boolean). Dispose() and Close on a non-modal form call it
    ''' with True, and the finalizer calls it with False.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Other managed objects may only be released when disposing is True. During finalization
        ' they may already have been finalized, so touching them there could throw.
        If disposing Then
            ' The components container is Nothing when the form holds no container-tracked
            ' components, so calling Dispose on it unchecked would throw a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on every path, including finalization, so the Form still releases its
        ' window handle and child controls. It comes last so that components are released while
        ' the form is still intact.
        MyBase.Dispose(disposing)
    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These designer fields are assigned in InitializeComponent. Renaming one here without
    ''' changing its uses and Handles clauses breaks the build.
    ''' </summary>
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents grpStammdaten As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddKenz5 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz5 As System.Windows.Forms.Button
    Friend WithEvents btnAddKenz4 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz4 As System.Windows.Forms.Button
    Friend WithEvents btnAddKenz3 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz3 As System.Windows.Forms.Button
    Friend WithEvents btnAddKenz1 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz1 As System.Windows.Forms.Button
#End Region

End Class
