Imports System.Reflection

''' <summary>
''' The main window's jobs that run here: the event log window (Frm5_ErrorLog) and the start-up
''' setup dialog's camera-number check (Frm1_SensorLoading), both plain WinForms.
''' Followed through the code, not tested here: Frm1_Main holds fields of its WPF tab host
''' (TC_TabControl_Main), so under Mono any method whose body names it fails with a
''' TypeLoadException. That covers start-up reading back the system-config, user and project files
''' (InitLicensePage, InitSystemConfig, InitUserInfo, InitProject/LoadProject0/1 are members of
''' Frm1_Main, reached only from InitMainForm, and the file names are its fields: none of it is
''' reachable without loading it), quit with and without saving (Frm1_Main_FormClosing,
''' QuitApplication, FinalizeClosing) and the setup dialog's depth-sensor check
''' (ButtonAutoConfigure_Click reaches the depth devices through GlobalVariables.MainForm).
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

Public Class MainSetupDialogTests

    ''' <summary>
    ''' Two HD cameras. Letters cannot be typed in a camera box; 11 (below 12) and a number given twice
    ''' are refused with a message and start no scan; 12 and 13 pass and ask for the scan. The scan
    ''' itself pings the cameras and hands its result to the main window as well
    ''' (Module_Video.ScanForHDEventHandler), so here a scan is held as already running and the
    ''' dialog is given the scan's result: camera 12 answered, 13 did not.
    ''' </summary>
    <Fact>
    Public Sub CameraNumbersAreCheckedAndTheScanResultIsShown()
        Dim scanning As FieldInfo = GetType(Module_Video).GetField("HDisScanning", BindingFlags.Static Or BindingFlags.NonPublic)
        Dim qty As Integer = Module_Video.deviceqty
        Module_Video.deviceqty = 2
        Try
            Using w As New Frm1_SensorLoading()
                Dim cam0 = Ctl(Of TextBox)(w, "TB_HD0"), cam1 = Ctl(Of TextBox)(w, "TB_HD1")
                Dim connect = Ctl(Of Button)(w, "B_CameraConnect"), progress = Ctl(Of ProgressBar)(w, "ProgressBar2")

                Dim key As New KeyPressEventArgs("x"c)
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cam0, {key})
                Assert.True(key.Handled)

                cam0.Text = "12" : cam1.Text = "11"
                Assert.Equal(1, Click(connect))
                cam1.Text = "12"
                Assert.Equal(1, Click(connect))
                Assert.Equal(0, progress.Value)
                Assert.True(connect.Enabled)

                scanning.SetValue(Nothing, True)
                cam1.Text = "13"
                Assert.Equal(0, Click(connect))
                Assert.Equal(10, progress.Value)
                Assert.False(connect.Enabled)

                w.GetType().GetMethod("HDcamScan_Completed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(w, {Nothing, New HDscanEventArgs(1, {True, False}, {"12", "13", "", ""})})
                Assert.Equal(100, progress.Value)
                Assert.True(connect.Enabled)
                Dim status As String = Ctl(Of Label)(w, "Lb_CamStatus").Text
                Dim notFound As Integer = status.IndexOf(ajd.alo.BA)
                Assert.InRange(status.IndexOf("12"), 0, notFound)
                Assert.True(status.IndexOf("13") > notFound)
                GetType(Module_Video).GetEvent("HDcamScanned").RemoveEventHandler(Nothing, [Delegate].CreateDelegate(GetType(HDscanEventHandler), w, "HDcamScan_Completed"))
            End Using
        Finally
            scanning.SetValue(Nothing, False)
            Module_Video.deviceqty = qty
        End Try
    End Sub
End Class
