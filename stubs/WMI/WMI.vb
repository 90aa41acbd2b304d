' Stand-in for WMI (the "winmgmts:" moniker of GetObject), which has no counterpart under Mono.
' Compiled into each part that calls GetObject("winmgmts:..."), so that the call stays as it is:
' the moniker gives an object whose ExecQuery answers "select * from win32_process where name='X'"
' from this machine's real process list. Any other moniker is handed on to Visual Basic's GetObject.
Public Module WMI_Stub

    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then Return New WMI_Service
        Return Microsoft.VisualBasic.Interaction.GetObject(PathName, [Class])
    End Function

    Public Class WMI_Service
        Public Function ExecQuery(query As String) As List(Of String)
            Dim m = System.Text.RegularExpressions.Regex.Match(query, "from\s+win32_process\s+where\s+name\s*=\s*'([^']*)'", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("WMI stand-in answers win32_process queries by name only: " & query)
            Return ProcessNames().FindAll(Function(n) String.Equals(n, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    ' The file name of every running process; for a program run by mono, the name of its .exe.
    Function ProcessNames() As List(Of String)
        Dim names As New List(Of String)
        If Not IO.Directory.Exists("/proc") Then
            For Each p In Process.GetProcesses()
                names.Add(p.ProcessName & ".exe")
            Next
            Return names
        End If
        For Each procDir As String In IO.Directory.GetDirectories("/proc")
            If Not IsNumeric(IO.Path.GetFileName(procDir)) Then Continue For
            Try
                Dim argv = IO.File.ReadAllText(procDir & "/cmdline").Split(ChrW(0))
                Dim exe = IO.Path.GetFileName(argv(0))
                If exe.StartsWith("mono") Then exe = IO.Path.GetFileName(argv.FirstOrDefault(Function(a) a.EndsWith(".exe", StringComparison.OrdinalIgnoreCase)))
                If exe <> "" Then names.Add(exe)
            Catch ex As Exception
            End Try
        Next
        Return names
    End Function

End Module
