' Manages a shortcut in the user's Startup folder that launches an executable, defaulting to the
' running assembly when no path is given. Adding, checking and removing all derive the same
' shortcut path: the resolved Startup folder plus the target's file name without extension and a
' .lnk suffix, so Tool.exe maps to Tool.lnk.
Namespace Utils
Public Class Autostart


    Private Shared _startupDirectory As String
    ''' <summary>
    ''' Resolved once and cached; when the system reports no Startup folder (an empty path), it
    ''' falls back to an autostart folder under the roaming application data folder.
    ''' </summary>
    Public Shared ReadOnly Property StartupDirectory As String
        Get
            Dim startupDir As String = _startupDirectory

            If String.IsNullOrWhiteSpace(startupDir) Then
                _startupDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Startup)
                If _startupDirectory = "" Then _startupDirectory = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "autostart")
            End If

            Return _startupDirectory
        End Get
    End Property

    Public Shared Sub AddEntry(Optional ByVal applicationFilePath As String =
                               "")
        If applicationFilePath = "" Then
            DefaultToExecutingExe(applicationFilePath)
        End If

        CreateShortcut(applicationFilePath)
    End Sub

    ''' <summary>
    ''' ByRef so the caller's empty argument is replaced with the location of the assembly
    ''' containing this code.
    ''' </summary>
    Private Shared Sub DefaultToExecutingExe(ByRef applicationFilePath As String)

        applicationFilePath =
           System.Reflection.Assembly.GetExecutingAssembly().Location
    End Sub

    Private Shared Sub CreateShortcut(ByVal applicationFilePath As String)
        Dim appInfo As New IO.FileInfo(applicationFilePath)
        Dim shortcutFilePath As String =
              IO.Path.Combine(StartupDirectory, $"{IO.Path.GetFileNameWithoutExtension(appInfo.Name)}.lnk")


        ' Uses the Windows Script Host COM object; an existing shortcut with this name is opened
        ' and saved with the new target, and only the target is set.
        Dim windowsShell As IWshRuntimeLibrary.WshShell =
               New IWshRuntimeLibrary.WshShell()
        Dim shortcut As IWshRuntimeLibrary.IWshShortcut =
                  windowsShell.CreateShortcut(shortcutFilePath)

        shortcut.TargetPath = appInfo.FullName
        shortcut.Save()
    End Sub

    Public Shared Function EntryExists(Optional ByVal applicationFilePath As String = "") As Boolean
        If applicationFilePath = "" Then
            DefaultToExecutingExe(applicationFilePath)
        End If

        Dim appInfo As New IO.FileInfo(applicationFilePath)
        Dim shortcutFilePath As String =
               IO.Path.Combine(StartupDirectory, $"{IO.Path.GetFileNameWithoutExtension(appInfo.Name)}.lnk")


        ' Checks only that the shortcut file exists, not where it points.
        If IO.File.Exists(shortcutFilePath) Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Sub RemoveEntry(Optional ByVal applicationFilePath As String = "")
        If applicationFilePath = "" Then
            DefaultToExecutingExe(applicationFilePath)
        End If

        Dim appInfo As New IO.FileInfo(applicationFilePath)
        Dim shortcutFilePath As String =
               IO.Path.Combine(StartupDirectory, $"{IO.Path.GetFileNameWithoutExtension(appInfo.Name)}.lnk")

        ' No error when the shortcut is absent, since File.Delete ignores a missing file.
        IO.File.Delete(shortcutFilePath)
    End Sub
End Class
End Namespace
