Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.

    Private ReadOnly EDMC_Timer As New Timer()
    Private ReadOnly VELRELIN_StatusTimer As New Timer()
    Private ReadOnly EDMC_UpdateTimer As New Timer()
    Private ReadOnly VersionFile As String = "version.velrelin"
    Private ReadOnly ChangelogFile As String = "Changelog.txt"

End Class
