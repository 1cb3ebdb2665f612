''' <summary>
''' Designer texts of the sensor rows (UC_OptionsDepth_Devices) and the camera serial rows
''' (UC_OptionsLicense_Serial). The names say nothing of their texts, so each returns its own name,
''' except UZ: the address and set-zero boxes start with it, and UC_OptionsDepth_Devices puts the
''' default zero into a set-zero box that still holds Loc.ALERTS_COMMON_HEADER, so UZ is that text.
''' UU, the serial rows' initial serial text, is what Frm1_Main.DevicesAndLogs reads as
''' Str_DefaultSerial.
''' </summary>
Public Class mn
    Public Class mu
        Public Shared ReadOnly Property Cdr As String = "Cdr"
        Public Shared ReadOnly Property Csb As String = "Csb"
        Public Shared ReadOnly Property Csc As String = "Csc"
        Public Shared ReadOnly Property Csd As String = "Csd"
        Public Shared ReadOnly Property Cse As String = "Cse"
        Public Shared ReadOnly Property Csf As String = "Csf"
        Public Shared ReadOnly Property Csg As String = "Csg"
        Public Shared ReadOnly Property Csh As String = "Csh"
        Public Shared ReadOnly Property Csh0 As String = "Csh0"
        Public Shared ReadOnly Property Csh1 As String = "Csh1"
        Public Shared ReadOnly Property Csh2 As String = "Csh2"
        Public Shared ReadOnly Property Csh3 As String = "Csh3"
        Public Shared ReadOnly Property Csi As String = "Csi"
        Public Shared ReadOnly Property CsL As String = "CsL"
        Public Shared ReadOnly Property CsT As String = "CsT"
        Public Shared ReadOnly Property CrB As String = "CrB"
        Public Shared ReadOnly Property Crz As String = "Crz"
        Public Shared ReadOnly Property CrF As String = "CrF"
        Public Shared ReadOnly Property UH As String = "UH"
        Public Shared ReadOnly Property IX As String = "IX"
        Public Shared ReadOnly Property Bd As String = "Bd"
        Public Shared ReadOnly Property UU As String = "UU"
        Public Shared ReadOnly Property UZ As String = Loc.ALERTS_COMMON_HEADER
    End Class
End Class
