Imports System.Runtime.InteropServices

Public Class Resource
    <DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", ExactSpelling:=True, CharSet:=CharSet.Ansi, _
    SetLastError:=True)> _
    Private Shared Function SetProcessWorkingSetSize(ByVal hProcess As IntPtr, ByVal dwMinimumWorkingSetSize As Integer, ByVal dwMaximumWorkingSetSize As Integer) As Integer
    End Function
    Public Shared Function Clear() As Integer
        ' Passing -1 for both sizes asks Windows to trim the working set. Trimmed pages are paged
        ' back in on next use.
        SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, -1, -1)
    End Function
End Class
