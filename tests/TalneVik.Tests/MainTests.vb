''' <summary>
''' The main window's event log window (Frm5_ErrorLog, plain WinForms): it lists each entry the
''' program logs, after the date and time. The other jobs of the main window (start-up reading back
''' the system-config, user and project files, quit with and without saving, the setup dialog's
''' depth-sensor check) go through Frm1_Main, whose tab host is WPF: it does not load under Mono,
''' so they are followed through the code and not tested here.
''' </summary>
Public Class MainLogWindowTests
    <Fact>
    Public Sub LogWindowListsWhatWasLogged()
        Using log As New Frm5_ErrorLog()
            log.AddLog("program started")
            log.AddLog("camera lost")
            Dim list As ListBox = log.Controls.OfType(Of ListBox)().Single()
            Assert.Equal(2, list.Items.Count)
            Assert.EndsWith("program started", list.Items(0).ToString())
            Assert.EndsWith("camera lost", list.Items(1).ToString())
        End Using
    End Sub
End Class
