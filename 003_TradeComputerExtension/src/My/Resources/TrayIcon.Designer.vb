Namespace My.Resources

    Friend Class TrayIcon

    End Class
End Namespace
