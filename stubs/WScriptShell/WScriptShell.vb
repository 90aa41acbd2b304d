' Stand-in for the COM object "WScript.Shell" (Windows Script Host), which has no counterpart under
' Mono. CreateObject("WScript.Shell") finds this class by its ProgId attribute, so the calls stay as
' they are. No namespace: it takes the root namespace of each project that links it.
' Run(command) starts the command as the shell would: the first word (or the quoted part) is the
' file, document, folder or URL, the rest its arguments; documents, folders and URLs go to the desktop's opener
' (xdg-open).
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell

    Public Function Run(Command As String, Optional WindowStyle As Integer = 1, Optional WaitOnReturn As Boolean = False) As Integer
        Dim fileName As String = Command.Trim()
        Dim arguments As String = ""
        If fileName.StartsWith("""") Then
            Dim closing As Integer = fileName.IndexOf(""""c, 1)
            If closing > 0 Then
                arguments = fileName.Substring(closing + 1).Trim()
                fileName = fileName.Substring(1, closing - 1)
            End If
        ElseIf fileName.Contains(" ") AndAlso Not fileName.Contains("://") Then
            arguments = fileName.Substring(fileName.IndexOf(" "c) + 1)
            fileName = fileName.Substring(0, fileName.IndexOf(" "c))
        End If
        Dim info As New ProcessStartInfo(fileName, arguments) With {.UseShellExecute = False}
        ' A URL, a document or a folder goes to the desktop's opener, as the Windows shell hands it to its handler.
        If fileName.Contains("://") OrElse IO.Directory.Exists(fileName) OrElse (IO.File.Exists(fileName) AndAlso Not fileName.EndsWith(".exe", StringComparison.OrdinalIgnoreCase)) Then
            info = New ProcessStartInfo("xdg-open", """" & fileName & """") With {.UseShellExecute = False}
        End If
        If WindowStyle = 0 Then info.WindowStyle = ProcessWindowStyle.Hidden
        Using p As Process = Process.Start(info)
            If WaitOnReturn AndAlso p IsNot Nothing Then
                p.WaitForExit()
                Return p.ExitCode
            End If
        End Using
        Return 0
    End Function

End Class
