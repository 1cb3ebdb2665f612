''' <summary>
''' Lets the user edit one comment string: a caller sets comments before showing the form, Load
''' copies it into the box, Apply writes the box back and closes, and Cancel closes without writing.
''' Clicking the box opens the virtual keyboard when the setting asks for it.
''' </summary>
Public Class Frm3_Comments

    ''' <summary>
    ''' Read into the box only on Load, so it must be set before the form is shown.
    ''' </summary>
    Public comments As String

    Private Sub ButtonApply_Click(sender As Object, e As EventArgs) Handles ButtonApply.Click
        Try
            comments = TextBoxComment0.Text
        Catch ex As Exception

        End Try
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Leaves comments holding whatever the caller set.
        Me.Close()
    End Sub

    Private Sub Frm3_Comments_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            TextBoxComment0.Text = comments
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TextBoxComment0_Click(sender As Object, e As EventArgs) Handles TextBoxComment0.Click
        Try
            If SettingsBase.Settings.ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The comment box, under the names the dive reports read it by.
    ''' </summary>
    Friend ReadOnly Property CommentsBox As TextBox
        Get
            Return TextBoxComment0
        End Get
    End Property
    Friend ReadOnly Property a As TextBox
        Get
            Return TextBoxComment0
        End Get
    End Property
End Class
