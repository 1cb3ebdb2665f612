' A dialog for editing a list of team member names. The constructor fills a list box from the list
' it is given, and the add and delete buttons change only that list box. The save button then
' rebuilds Members from the list box, sets Save and closes. Members is the caller's own list
' object, so saving clears and refills that list in place, and cancelling leaves it untouched.
Partial Public Class Frm2_TeamMember

    ''' <summary>
    ''' True only after the save button. It stays False if the dialog is cancelled or closed any
    ''' other way.
    ''' </summary>
    Public Save As Boolean
    Public Members As New List(Of String)

    Public Sub New(_Members As List(Of String), _language As String)
        InitializeComponent()
        Try
            Members = _Members
            For i As Integer = 0 To Members.Count - 1
                ListBoxMembers.Items.Add(Members(i))
            Next
        Catch ex As Exception
            Members.Clear()
            ListBoxMembers.Items.Clear()
            TextBoxMemberAdd.Clear()
        End Try
        Language(_language)
    End Sub

    Private Sub ButtonSaveMembers_Click(sender As Object, e As EventArgs) Handles ButtonSaveMembers.Click
        ' Cleared first so the list ends up holding exactly the list box entries, in display
        ' order.
        Members.Clear()
        Try
            For i As Integer = 0 To ListBoxMembers.Items.Count - 1
                Members.Add(CStr(ListBoxMembers.Items(i)))
            Next
        Catch ex As Exception
            Members.Clear()
        End Try
        Save = True
        Close()
    End Sub

    Private Sub ButtonCancelMembers_Click(sender As Object, e As EventArgs) Handles ButtonCancelMembers.Click
        Save = False
        Close()
    End Sub

    Private Sub ButtonAddMember_Click(sender As Object, e As EventArgs) Handles ButtonAddMember.Click
        ' Input equal to ML.Text0 is ignored. A name already in the list box shows a message and
        ' keeps the typed text.
        If TextBoxMemberAdd.Text <> ML.Text0 Then
            If ListBoxMembers.Items.Contains(TextBoxMemberAdd.Text) Then
                MessageBox.Show(ML.Message4MemberExists)
                Exit Sub
            End If
            ListBoxMembers.Items.Add(TextBoxMemberAdd.Text)
            TextBoxMemberAdd.Clear()
        End If
    End Sub

    Private Sub ButtonDeleteMember_Click(sender As Object, e As EventArgs) Handles ButtonDeleteMember.Click
        Dim Item As Object = ListBoxMembers.SelectedItem
        ' SelectedItem is Nothing when no row is selected, so nothing is removed.
        If ListBoxMembers.Items.Contains(Item) Then
            ListBoxMembers.Items.Remove(Item)
        End If
        TextBoxMemberAdd.Clear()
    End Sub

    Private Sub ListBoxMembers_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBoxMembers.SelectedValueChanged
        TextBoxMemberAdd.Clear()
    End Sub

    Public Sub Language(_language As Object)
        ' Any value that matches none of the cases gets the default labels.
        Select Case _language
            Case ML.Language1
                ButtonAddMember.Text = ML.Add1
                ButtonDeleteMember.Text = ML.Remove1
                ButtonCancelMembers.Text = ML.Cancel1
                ButtonSaveMembers.Text = ML.Okay1
            Case ML.Language2
                ButtonAddMember.Text = ML.Add2
                ButtonDeleteMember.Text = ML.Remove2
                ButtonCancelMembers.Text = ML.Cancel2
                ButtonSaveMembers.Text = ML.Okay2
            Case ML.Language3
                ButtonAddMember.Text = ML.Add3
                ButtonDeleteMember.Text = ML.Remove3
                ButtonCancelMembers.Text = ML.Cancel3
                ButtonSaveMembers.Text = ML.Okay3
            Case Else
                ButtonAddMember.Text = ML.Add
                ButtonDeleteMember.Text = ML.Remove
                ButtonCancelMembers.Text = ML.Cancel
                ButtonSaveMembers.Text = ML.Okay
        End Select
    End Sub

    Private Sub TextBoxMemberAdd_Click(sender As Object, e As EventArgs) Handles TextBoxMemberAdd.Click
        Try
            ' Errors from the setting or the keyboard call are swallowed.
            If My.Settings.ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
