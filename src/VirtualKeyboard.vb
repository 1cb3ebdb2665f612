''' <summary>
''' Opens the system's on-screen keyboard for touch screens: osk on Windows, onboard elsewhere.
''' Every caller wraps the call in Try.
''' </summary>
Public Module VirtualKeyboard
    Public Sub ShowVirtualKeyboard()
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Process.Start("osk.exe")
        Else
            Process.Start("onboard")
        End If
    End Sub
End Module
