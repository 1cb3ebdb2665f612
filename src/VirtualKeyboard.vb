''' <summary>
''' Opens the Windows on-screen keyboard (osk) for touch screens. Every caller wraps the call in Try.
''' </summary>
Public Module VirtualKeyboard
    Public Sub ShowVirtualKeyboard()
        Process.Start("osk.exe")
    End Sub
End Module
