Public Class Frm5_ErrorLog
        ''' <summary>
        ''' Prefixes the message with the current date, time and dash spacer.
        ''' </summary>
        Public Sub AddLog(ByVal str As String)

            ListBox1.Items.Add(SharedSub.FormatDate(Date.Now) & ProgramMod.SpaceKeyboard & SharedSub.FormatTime(Date.Now, False) & ModifiedText.Spacer_Dash & str)
        End Sub

        ''' <summary>
        ''' The list as the licence feature list reaches it.
        ''' </summary>
        Friend ReadOnly Property lb_features As ListBox
            Get
                Return ListBox1
            End Get
        End Property
End Class
