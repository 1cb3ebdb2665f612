Imports System.Globalization
Imports System.Runtime.InteropServices

''' <summary>
''' Values and helpers shared by the main window and its pages.
''' </summary>
Public Module Shared_Module
    ''' <summary>
    ''' Date format chosen on the licence page, as text.
    ''' </summary>
    Public GasAnalyzerDateFormat As String

    ''' <summary>
    ''' The name of the system's default font family.
    ''' </summary>
    Public Function GetWindowsFont() As String
        Return SystemFonts.DefaultFont.FontFamily.Name
    End Function
End Module

Public Module Module_Global
    Public closingLogged As Boolean
End Module

''' <summary>
''' The culture in which dates and numbers are shown.
''' </summary>
Public Class CoreCulture
    Public Shared ProvCult As CultureInfo = CultureInfo.CurrentCulture
End Class

Public Module ControlHelper
    ''' <summary>
    ''' Puts the control in front of its neighbours and gives it the focus.
    ''' </summary>
    Public Sub BringToFocus(ByVal ctl As Control)
        ctl.BringToFront()
        ctl.Focus()
    End Sub
End Module

''' <summary>
''' Window messages the main window sends to itself, and the re-opening of the SD capture driver.
''' </summary>
Public Module Win32_CMD
    <DllImport("user32.dll", EntryPoint:="SendMessage")>
    Private Function SendMessageW32(ByVal hWnd As IntPtr, ByVal Msg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Sends Msg to the window and waits until its WndProc has handled it. wParam carries the device
    ''' index.
    ''' </summary>
    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As UInteger, ByVal wParam As Integer) As IntPtr
        Return SendMessageW32(hWnd, Msg, New IntPtr(wParam), IntPtr.Zero)
    End Function

    ''' <summary>
    ''' Leaves the mode in which a slot has no identified SD camera: the capture driver is opened
    ''' again for the device given (-1 for all), so a camera plugged in since is found.
    ''' </summary>
    Public Sub DisableCompatibilityMode(ByVal device As Integer)
        Module_2253.OpenDevices(device)
    End Sub
End Module

''' <summary>
''' The report log and the licence feature list, files kept in the project's data folder.
''' ReadFiles gives them their names at start-up, before the pages are built.
''' </summary>
Public Module FileManagement
    Public Class DataFile
        Public FilePath As String
    End Class

    Public data_Report As New DataFile
    Public data_OptionsLicense As New DataFile

    Public Sub ReadFiles()
        data_Report.FilePath = AppText.ReportLogFile
        data_OptionsLicense.FilePath = AppText.LicenseFeaturesFile
    End Sub
End Module

''' <summary>
''' A dialog with a title and two lines of text; the main window sets its texts with the language.
''' </summary>
Public Class FrmCommonDialog
    Inherits Form
    Friend WithEvents LabelStr1 As New Label With {.AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents LabelStr2 As New Label With {.AutoSize = True, .Location = New Point(12, 40)}

    Public Sub New()
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(LabelStr1)
        Me.Controls.Add(LabelStr2)
    End Sub
End Class
