' Stand-in for the COM library IWshRuntimeLibrary (Windows Script Host Object Model, wshom.ocx),
' which has no counterpart under Mono. Only the members that 002_NorriVan's Utils/Autostart.vb
' calls: WshShell.CreateShortcut(path) and the shortcut's TargetPath and Save. Save writes a real
' file at the shortcut's path (a plain text file naming the target, not the binary .lnk layout),
' so that Autostart's EntryExists and RemoveEntry find and delete it as on Windows.
Namespace Global.IWshRuntimeLibrary

    Public Interface IWshShortcut
        ReadOnly Property FullName As String
        Property TargetPath As String
        Sub Save()
    End Interface

    Public Class WshShell
        Public Function CreateShortcut(PathLink As String) As Object
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Implements IWshShortcut

        Private ReadOnly _fullName As String

        Public Sub New(pathLink As String)
            _fullName = pathLink
        End Sub

        Public ReadOnly Property FullName As String Implements IWshShortcut.FullName
            Get
                Return _fullName
            End Get
        End Property

        Public Property TargetPath As String = "" Implements IWshShortcut.TargetPath

        Public Sub Save() Implements IWshShortcut.Save
            Dim folder As String = IO.Path.GetDirectoryName(_fullName)
            If folder <> "" Then IO.Directory.CreateDirectory(folder)
            IO.File.WriteAllText(_fullName, "[Shortcut]" & vbLf & "TargetPath=" & TargetPath & vbLf)
        End Sub
    End Class

End Namespace
