''' <summary>
''' TextBox that flags a required value that is still empty. SetBackColor shows gold when Mandatory
''' is set and the text is empty; otherwise it uses the window colour if the box is enabled and the
''' control colour if not. It runs when the handle is created and whenever the text, Enabled or
''' Mandatory changes. Leaving the box trims surrounding spaces and line breaks.
''' </summary>
Public Class clsTextBoxH
    Inherits System.Windows.Forms.TextBox

    Private blnMandatory As Boolean
    Private blnAlreadyFocused As Boolean
    Public Property Mandatory() As Boolean
        Get
            Return blnMandatory
        End Get
        Set(ByVal Value As Boolean)
            blnMandatory = Value
            Me.SetBackColor()
        End Set
    End Property
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        SetBackColor()
        MyBase.OnHandleCreated(e)
    End Sub
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        SetBackColor()
        MyBase.OnTextChanged(e)
    End Sub
    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        ' When trimming changes the text, OnTextChanged runs SetBackColor again, so a mandatory
        ' box that held only spaces or line breaks becomes empty and turns gold.
        Me.Text = Me.Text.Trim(Chr(13), Chr(10), Chr(32))
        MyBase.OnLeave(e)
    End Sub
    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        SetBackColor()
        MyBase.OnEnabledChanged(e)
    End Sub
    Private Sub SetBackColor()
        If blnMandatory = True Then
            If String.IsNullOrEmpty(Me.Text) Then
                Me.BackColor = Color.FromArgb(255, 215, 0)
            Else
                If Me.Enabled = True Then
                    Me.BackColor = SystemColors.Window
                Else
                    Me.BackColor = SystemColors.Control
                End If
            End If
        Else
            If Me.Enabled = True Then
                Me.BackColor = SystemColors.Window
            Else
                Me.BackColor = SystemColors.Control
            End If
        End If
    End Sub
End Class
