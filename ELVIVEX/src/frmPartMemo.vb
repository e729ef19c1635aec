''' <summary>
''' Edits one T_PartDetail row, which holds a description and a hyperlink or file path. The caller
''' sets intID to edit an existing row, or sets intPartID and leaves intID at zero to add one. On
''' Load, a nonzero intID fills the form and reloads intPartID from the row. SaveData updates when
''' intID is nonzero and otherwise inserts. After an insert, the new identity goes into intID, so a
''' later save from the same form updates that row instead of inserting again.
''' </summary>
Public Class frmPartMemo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Zero means the row is not yet stored.
    ''' </summary>
    Public intID As Integer
    Public intPartID As Integer


    ''' <summary>
    ''' Returns whatever ExecuteSQL reports. The save button closes the form only when this is true.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim strSql As String

        If intID <> 0 Then
            strSql = "Update T_PartDetail set "
            strSql &= "Description=" & TxtToDB(txtDescription.Text) & ", "
            strSql &= "HyperLink=" & TxtToDB(txtHyperLink.Text) & " "
            strSql &= "where ID= " & intID
            SaveData = ExecuteSQL(strSql, 30)
        Else
            strSql = "insert into T_PartDetail ( Part_ID,Description,HyperLink) values("
            strSql &= intPartID & ", "
            strSql &= TxtToDB(txtDescription.Text) & ", "
            strSql &= TxtToDB(txtHyperLink.Text) & ") "
            SaveData = ExecuteSQL(strSql, 30)
            ' @@IDENTITY is read only after a successful insert and becomes the row's ID.
            If SaveData Then intID = GetWert("SELECT @@IDENTITY")
        End If
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() Then
            ' Setting DialogResult on a modal form closes it. After a failed save the form stays
            ' open.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub frmPartMemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSql As String
        If intID <> 0 Then

            strSql = "SELECT Description,HyperLink "
            strSql &= "FROM T_PartDetail where T_PartDetail.ID = " & intID
            FillForm(strSql, Me)
            ' The part ID is taken from the stored row, so it need not be set when editing.
            intPartID = GetWert("SELECT Part_ID FROM T_PartDetail WHERE T_PartDetail.ID  = " & intID)
        End If

    End Sub

    Private Sub btnOpenDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialog.Click
        dlgOpen.Title = "Select Document"
        If dlgOpen.ShowDialog = DialogResult.OK Then
            txtHyperLink.Text = dlgOpen.FileName
        End If

    End Sub

    Private Sub txtHyperLink_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHyperLink.DoubleClick
        If txtHyperLink.Text <> "" Then
            ' The stored link or path is started as a process. An empty box does nothing.
            Process.Start(txtHyperLink.Text)
        End If
    End Sub


End Class
