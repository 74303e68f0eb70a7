' Stand-in for WMI, which this machine lacks: GetObject("winmgmts:") gives a service whose
' ExecQuery answers "Select Name from Win32_Process Where Name = '...'" from the processes that
' run now. It lies in the global namespace, so the program's GetObject call finds it by name
' before Microsoft.VisualBasic's.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Text.RegularExpressions

Public Module WmiStub
    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        Return New WmiService()
    End Function
End Module

Public Class WmiService
    ' One item, the process's name, for each running process the query's Name clause names.
    Public Function ExecQuery(ByVal query As String) As IEnumerable(Of String)
        Dim name As String = Regex.Match(query, "Name\s*=\s*'([^']*)'", RegexOptions.IgnoreCase).Groups(1).Value
        Dim found As New List(Of String)
        For Each p As Process In Process.GetProcesses()
            If String.Equals(ImageName(p), name, StringComparison.OrdinalIgnoreCase) Then found.Add(name)
        Next
        Return found
    End Function

    ' The program's file name; for a program run by the Mono runtime, that of the .exe it runs.
    Private Shared Function ImageName(ByVal p As Process) As String
        Try
            For Each arg As String In IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Split(ChrW(0))
                If arg.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then Return IO.Path.GetFileName(arg)
            Next
        Catch ex As Exception
        End Try
        Return p.ProcessName & ".exe"
    End Function
End Class
