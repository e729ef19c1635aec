''' <summary>
''' Lets a user record in T_User be created or edited, then refreshes the list form it came from.
''' Load binds the user-group combo and, when intID is nonzero, fills the controls from that user's
''' row. Save checks the required fields, then builds an update or insert statement from the
''' controls. After an insert, it keeps the new identity in intID. Finally it calls LoadGrid on
''' frmListe.
''' </summary>
Public Class frmUser
    ''' <summary>
    ''' Zero means a new user. Any nonzero value makes Load read that T_User row and makes Save
    ''' issue an update instead of an insert.
    ''' </summary>
    Public intID As Integer
    Public strType As String
    ''' <summary>
    ''' Save casts this to frmStammdaten to call LoadGrid, so the caller must set it to that form
    ''' type or the cast fails after saving.
    ''' </summary>
    Public frmListe As Form

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim strSQL As String

        If txtSysname.Text = "" Then
            MsgBox("SysName is mandatory")
            Exit Sub
        End If

        If txtUserShort.Text = "" Then
            MsgBox("Initials is mandatory")
            Exit Sub
        End If

        ' Only the SMTP mode requires both an email address and a sender; other modes may leave
        ' them empty.
        If cboMEinzel.Text = "SMTP" And (txtEmail.Text = "" Or txtAbsender.Text = "") Then
            MsgBox("For SMTP-Mails you have to insert sender and Email")
            Exit Sub
        End If

        ' An Integer used as a condition is True for any nonzero value, including negatives.
        If intID Then
            strSQL = "update T_User set " & _
            "SysName = " & TxtToDB(Me.txtSysname.Text) & _
            ", UserLong = " & TxtToDB(Me.txtUserLong.Text) & _
            ", UserShort = " & TxtToDB(Me.txtUserShort.Text) & _
            ", MEinzel = " & TxtToDB(Me.cboMEinzel.Text) & _
            ", Email = " & TxtToDB(Me.txtEmail.Text) & _
            ", Absender = " & TxtToDB(Me.txtAbsender.Text) & _
            ", Tel = " & TxtToDB(Me.txtTel.Text) & _
            ", UsGr_ID = " & IDToDB(cboUsGr.SelectedValue) & _
            ", Inaktiv = " & ChkToDB(Me.chkInaktiv.Checked) & _
             ", XInvoice = " & ChkToDB(Me.chkXInvoice.Checked) & _
            ", Signatur = " & TxtToDB(Me.txtSignatur.Text) & _
            " where ID = " & intID

            ExecuteSQL(strSQL, 30)

        Else
            strSQL = "insert into T_User (SysName,UserLong,UserShort,MEinzel,Email,Absender,Tel,UsGr_ID,Inaktiv,XInvoice,Signatur) Values(" & _
            TxtToDB(Me.txtSysname.Text) & "," & _
            TxtToDB(Me.txtUserLong.Text) & "," & _
            TxtToDB(Me.txtUserShort.Text) & "," & _
            TxtToDB(cboMEinzel.Text) & "," & _
            TxtToDB(Me.txtEmail.Text) & "," & _
            TxtToDB(Me.txtAbsender.Text) & "," & _
            TxtToDB(Me.txtTel.Text) & ", " & _
            IDToDB(cboUsGr.SelectedValue) & "," & _
            ChkToDB(Me.chkInaktiv.Checked) & "," & _
             ChkToDB(Me.chkXInvoice.Checked) & ", " & _
           TxtToDB(Me.txtSignatur.Text) & ")"

            ' Keeping the new ID makes a second Save update this user instead of inserting another.
            If ExecuteSQL(strSQL, 30) Then intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If

        'Liste neu laden
        CType(frmListe, frmStammdaten).LoadGrid()

    End Sub

    Private Sub frmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable

        'Usergruppen laden für die ComboBox
        dt = GetDataSetC("Select ID,Name from T_UserGruppe").Tables(0)
        ' ValueMember "ID" makes SelectedValue return the group ID that Save writes to UsGr_ID.
        Me.cboUsGr.DataSource = dt
        Me.cboUsGr.DisplayMember = "Name"
        Me.cboUsGr.ValueMember = "ID"

        ' Eingabe
        If intID Then
            FillForm("Select * from T_User where ID=" & intID, Me)
            cboMEinzel.Text = GetWert("Select MEinzel from T_User where ID=" & intID)
        End If

        SetBenutzerrechte()

    End Sub

    Private Sub SetBenutzerrechte()
        blnGetRecht("UserA")

    End Sub

    Private Sub cboUsGr_BindingContextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUsGr.BindingContextChanged
        ' For a new user, binding would otherwise preselect the first group. Clearing it means no
        ' group is stored unless one is picked.
        If intID <= 0 Then
            cboUsGr.SelectedIndex = -1
        End If

    End Sub
End Class
