''' <summary>
''' Combo box whose drop-down is a checked list, so several items can be chosen; the edit part (and
''' Text) shows the checked items' display texts joined by ValueSeparator.
''' </summary>
Public Class CheckedComboBox
    Inherits ComboBox
    Public CheckOnClick As Boolean
    Public ValueSeparator As String = ", "
    Public CheckedItems As New List(Of CCBoxItem)
    Private WithEvents lstCheck As New CheckedListBox With {.BorderStyle = BorderStyle.None, .IntegralHeight = False}
    Private hostListe As New ToolStripControlHost(lstCheck) With {.AutoSize = False, .ControlAlign = ContentAlignment.TopLeft, .Margin = Padding.Empty, .Padding = Padding.Empty}
    Private tsdListe As New ToolStripDropDown With {.Padding = Padding.Empty, .AutoSize = False}

    Public Sub New()
        tsdListe.Items.Add(hostListe)
    End Sub

    ''' <summary>
    ''' The items live in the checked list, so the combo itself stays empty and opens no list of its own.
    ''' </summary>
    Public Shadows ReadOnly Property Items() As CheckedListBox.ObjectCollection
        Get
            Return lstCheck.Items
        End Get
    End Property

    ''' <summary>
    ''' -1 (nothing selected) unchecks every item.
    ''' </summary>
    Public Shadows Property SelectedIndex() As Integer
        Get
            Return MyBase.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            If Value = -1 Then CheckedItems.Clear() : Invalidate()
            MyBase.SelectedIndex = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return String.Join(ValueSeparator, CheckedItems.Select(Function(o) GetItemText(o)))
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
        End Set
    End Property

    Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
        MyBase.OnDropDown(e)
        lstCheck.CheckOnClick = CheckOnClick
        lstCheck.DisplayMember = DisplayMember
        lstCheck.Font = Font
        For intI As Integer = 0 To lstCheck.Items.Count - 1
            lstCheck.SetItemChecked(intI, CheckedItems.Contains(lstCheck.Items(intI)))
        Next
        hostListe.Size = New Size(DropDownWidth, Math.Min(Math.Max(lstCheck.Items.Count, 1), MaxDropDownItems) * lstCheck.ItemHeight + 4)
        tsdListe.Size = hostListe.Size
        tsdListe.Show(Me, 0, Height)
    End Sub

    Private Sub lstCheck_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles lstCheck.ItemCheck
        CheckedItems.Remove(lstCheck.Items(e.Index))
        If e.NewValue = CheckState.Checked Then CheckedItems.Add(lstCheck.Items(e.Index))
        Invalidate()
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        e.DrawBackground()
        TextRenderer.DrawText(e.Graphics, Text, e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        MyBase.OnDrawItem(e)
    End Sub
End Class
