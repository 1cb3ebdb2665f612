Imports System.Reflection

''' <summary>A test that reaches WPF or the main window (Frm1_Main), which Mono cannot load: skipped there.</summary>
Public Class WindowsFactAttribute
    Inherits FactAttribute
    Public Sub New()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Skip = "Reaches WPF or the main window (Frm1_Main), which Mono cannot load."
    End Sub
End Class

Public Module TestSupport
    ''' <summary>A control (or other member) of a form or page, whatever its access.</summary>
    Public Function Ctl(Of T)(owner As Object, name As String) As T
        Return CType(owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(owner), T)
    End Function

    ''' <summary>
    ''' Clicks a button as a user would; a message box it opens is answered with the given button.
    ''' Returns how many message boxes it opened. Where the click asks for the main window, Mono's
    ''' TypeLoadException (no WPF) ends it.
    ''' </summary>
    Public Function Click(b As Button, Optional answer As DialogResult = DialogResult.OK) As Integer
        Dim boxes As Integer = 0
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name.Contains("MessageBox") Then
                                       boxes += 1
                                       f.DialogResult = answer
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is TypeLoadException
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Application.DoEvents()
        Return boxes
    End Function

    Public Function Click(owner As Object, buttonName As String) As Integer
        Return Click(Ctl(Of Button)(owner, buttonName))
    End Function
End Module
