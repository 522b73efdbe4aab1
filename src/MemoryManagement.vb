' Forces garbage collection and finalization, then on NT-family Windows trims the process working
' set.
Imports System.Runtime.InteropServices.Marshal
Imports System.Diagnostics.Process
Public Class MemoryManagement
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer

    Public Shared Sub FlushMemory()
        GC.Collect()
        ' Finalizers run only after collection, so waiting frees what they release.
        GC.WaitForPendingFinalizers()
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            ' Both limits set to -1 ask Windows to page out as much as possible.
            SetProcessWorkingSetSize(GetCurrentProcess.Handle, -1, -1)
        End If
    End Sub
End Class
