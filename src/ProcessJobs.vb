Imports System.Runtime.InteropServices

Namespace Global.Native.Jobs.Interop
    ''' <summary>
    ''' Ties the program's child processes (ffmpeg) to its lifetime: on Windows they go into one job
    ''' object that ends them when the program ends. Other systems have no job objects; there the
    ''' process is left as it is.
    ''' </summary>
    Public NotInheritable Class ProcessJobs
        Private Shared _job As IntPtr = IntPtr.Zero
        Private Const JobObjectExtendedLimitInformation As Integer = 9
        Private Const JOB_OBJECT_LIMIT_KILL_ON_JOB_CLOSE As UInteger = &H2000

        <StructLayout(LayoutKind.Sequential)>
        Private Structure JOBOBJECT_BASIC_LIMIT_INFORMATION
            Public PerProcessUserTimeLimit As Long
            Public PerJobUserTimeLimit As Long
            Public LimitFlags As UInteger
            Public MinimumWorkingSetSize As UIntPtr
            Public MaximumWorkingSetSize As UIntPtr
            Public ActiveProcessLimit As UInteger
            Public Affinity As UIntPtr
            Public PriorityClass As UInteger
            Public SchedulingClass As UInteger
        End Structure
        <StructLayout(LayoutKind.Sequential)>
        Private Structure IO_COUNTERS
            Public ReadOperationCount, WriteOperationCount, OtherOperationCount As ULong
            Public ReadTransferCount, WriteTransferCount, OtherTransferCount As ULong
        End Structure
        <StructLayout(LayoutKind.Sequential)>
        Private Structure JOBOBJECT_EXTENDED_LIMIT_INFORMATION
            Public BasicLimitInformation As JOBOBJECT_BASIC_LIMIT_INFORMATION
            Public IoInfo As IO_COUNTERS
            Public ProcessMemoryLimit, JobMemoryLimit, PeakProcessMemoryUsed, PeakJobMemoryUsed As UIntPtr
        End Structure

        <DllImport("kernel32.dll", CharSet:=CharSet.Unicode)>
        Private Shared Function CreateJobObject(attributes As IntPtr, name As String) As IntPtr
        End Function
        <DllImport("kernel32.dll")>
        Private Shared Function SetInformationJobObject(job As IntPtr, infoClass As Integer, ByRef info As JOBOBJECT_EXTENDED_LIMIT_INFORMATION, length As UInteger) As Boolean
        End Function
        <DllImport("kernel32.dll")>
        Private Shared Function AssignProcessToJobObject(job As IntPtr, process As IntPtr) As Boolean
        End Function

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Puts the process into the program's job; False where there is no job to put it in.
        ''' </summary>
        Public Shared Function AddProcess(processHandle As IntPtr) As Boolean
            If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Return False
            If _job = IntPtr.Zero Then
                _job = CreateJobObject(IntPtr.Zero, Nothing)
                Dim info As New JOBOBJECT_EXTENDED_LIMIT_INFORMATION
                info.BasicLimitInformation.LimitFlags = JOB_OBJECT_LIMIT_KILL_ON_JOB_CLOSE
                SetInformationJobObject(_job, JobObjectExtendedLimitInformation, info, CUInt(Marshal.SizeOf(info)))
            End If
            Return AssignProcessToJobObject(_job, processHandle)
        End Function
    End Class
End Namespace
