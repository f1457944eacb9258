Imports System.Runtime.InteropServices

Public Class Resource
    <DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", ExactSpelling:=True, CharSet:=CharSet.Ansi, _
    SetLastError:=True)> _
    Private Shared Function SetProcessWorkingSetSize(ByVal hProcess As IntPtr, ByVal dwMinimumWorkingSetSize As IntPtr, ByVal dwMaximumWorkingSetSize As IntPtr) As Integer
    End Function
    Public Shared Sub Clear()
        ' Passing -1 for both sizes asks Windows to trim the working set. The sizes are SIZE_T, as
        ' wide as a pointer. Trimmed pages are paged back in on next use.
        SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, New IntPtr(-1), New IntPtr(-1))
    End Sub
End Class
