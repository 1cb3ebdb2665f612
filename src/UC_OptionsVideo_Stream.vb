Imports TalneVik.Settings

Public Class UC_OptionsVideo_Stream

#Region "Private Subs & Functions"

    ''' <summary>
    ''' Updates the stream text box and output text box with the concatenated strings entered by the user
    ''' </summary>
    Private Sub UpdateText(ByVal Sender As Object, ByVal e As EventArgs) Handles TextBoxStreamName.TextChanged
        ' When the name equals the Underscore resource, the output is just the server address.
        If TextBoxStreamName.Text <> My.Resources.Underscore Then
            ' A name already beginning with the ForwardSlash resource is appended directly, so no
            ' second separator appears.
            If TextBoxStreamName.Text.StartsWith(My.Resources.ForwardSlash) Then
                TextBoxServer.Text = TextBoxServerURL.Text & TextBoxStreamName.Text
            ElseIf TextBoxServerURL.Text <> My.Resources.Underscore Then
                TextBoxServer.Text = TextBoxServerURL.Text & My.Resources.ForwardSlash & TextBoxStreamName.Text
            Else
                ' Server address equal to the Underscore resource: the output is the name alone.
                TextBoxServer.Text = TextBoxStreamName.Text
            End If
        Else
            TextBoxServer.Text = TextBoxServerURL.Text
        End If
    End Sub

    ''' <summary>
    ''' Updates the output text box with the concatenated strings entered by the user when the server URL changes
    ''' </summary>
    Private Sub UpdateTextFromServerURL(ByVal Sender As Object, ByVal e As EventArgs) Handles TextBoxServerURL.TextChanged
        ' Same rules as UpdateText, so the output matches whichever box changed; keep both in
        ' step.
        If TextBoxStreamName.Text <> My.Resources.Underscore Then
            If TextBoxStreamName.Text.StartsWith(My.Resources.ForwardSlash) Then
                TextBoxServer.Text = TextBoxServerURL.Text & TextBoxStreamName.Text
            ElseIf TextBoxServerURL.Text <> My.Resources.Underscore Then
                TextBoxServer.Text = TextBoxServerURL.Text & My.Resources.ForwardSlash & TextBoxStreamName.Text
            Else
                TextBoxServer.Text = TextBoxStreamName.Text
            End If
        Else
            TextBoxServer.Text = TextBoxServerURL.Text
        End If
    End Sub

    Private Sub ShowVirtualKeyboard(sender As Object, e As EventArgs) Handles TextBoxServerURL.Click, TextBoxStreamName.Click, TextBoxServer.Click
        ' Any exception from showing the keyboard is swallowed, so the click does nothing more.
        Try
            If GetOptions.ShowVirtualKeyboard = True Then VirtualKeyboard.ShowVirtualKeyboard()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Names the options page uses for these controls"
    Friend ReadOnly Property CheckBoxStreamEnable As CheckBox
        Get
            Return CheckBoxEnableStream
        End Get
    End Property
    Friend ReadOnly Property ComboBoxStreamFormat As ComboBox
        Get
            Return ComboBoxStreamSize
        End Get
    End Property
    ''' <summary>
    ''' The output address (server URL and stream name joined) is where the stream goes.
    ''' </summary>
    Friend ReadOnly Property TextBoxOnlinePath As TextBox
        Get
            Return TextBoxServer
        End Get
    End Property
    Friend ReadOnly Property TextBoxStreamPath1 As TextBox
        Get
            Return TextBoxServerURL
        End Get
    End Property
    Friend ReadOnly Property TextBoxStreamPath2 As TextBox
        Get
            Return TextBoxStreamName
        End Get
    End Property
    Friend ReadOnly Property LabelStreamFormat As Label
        Get
            Return Label5
        End Get
    End Property
    Friend ReadOnly Property LabelStreamPath As Label
        Get
            Return Label2
        End Get
    End Property
    ''' <summary>
    ''' Protocol choice and browse button the page's language texts also set; this control has
    ''' none, so these are not shown.
    ''' </summary>
    Friend ComboBoxStreamProtocol As New ComboBox
    Friend BtnBrowse As New Button
#End Region
End Class
