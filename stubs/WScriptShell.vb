' Stand-in for Windows Script Host's shell object (ProgId WScript.Shell), which CreateObject
' reaches through COM on Windows. It holds only the member the program calls, Run, and really
' runs the command line in the current directory. As MONO_IOMAP does for the program's own
' paths, the Windows backslashes in the command line become this system's separator.
<Runtime.InteropServices.ProgId("WScript.Shell")> _
Public Class WScriptShell

    ''' <summary>
    ''' Runs the program named first in command with the rest as its arguments; style 0 shows no
    ''' window. With waitOnReturn it waits and returns the exit code, else it returns 0.
    ''' </summary>
    Public Function Run(command As String, Optional windowStyle As Integer = 1, Optional waitOnReturn As Boolean = False) As Integer
        Dim parts() As String = command.Replace("\"c, IO.Path.DirectorySeparatorChar).Trim().Split(New Char() {" "c}, 2)
        Dim info As New ProcessStartInfo(parts(0), If(parts.Length > 1, parts(1), ""))
        info.UseShellExecute = False
        info.CreateNoWindow = (windowStyle = 0)
        Using started As Process = Process.Start(info)
            If Not waitOnReturn Then Return 0
            started.WaitForExit()
            Return started.ExitCode
        End Using
    End Function
End Class
