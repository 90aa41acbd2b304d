''' <summary>
''' Runs the program as a tray-icon application with no main window. The constructor builds the tray
''' menu and icon, then either shows Setup and stops (setup-only mode or first start) or, once Setup
''' is hidden, reads a stored timestamp to choose between starting a download, rebuilding relay
''' data, or quitting. Timestamps are OLE Automation dates: the integer part counts days and the
''' fraction is the UTC time of day. Every exit path hides the tray icon first so it does not
''' linger.
''' </summary>
Public Class AppContext
    Inherits ApplicationContext

    ' Context menu Items
    Private WithEvents MainMenu As ContextMenuStrip
    Private WithEvents SetupForm As ToolStripMenuItem = New ToolStripMenuItem("Setup")
    Private WithEvents ForceProcess As ToolStripMenuItem
    Private WithEvents MnuSep1 As ToolStripSeparator = New ToolStripSeparator
    Private WithEvents MnuSep2 As ToolStripSeparator = New ToolStripSeparator
    Private WithEvents MnuExit As ToolStripMenuItem = New ToolStripMenuItem("Exit")

    Public Sub New()
        ' Populate the Menu
        Me.MainMenu = New ContextMenuStrip
        Me.MainMenu.Items.AddRange({SetupForm, MnuSep1, MnuExit})

        ' Set the Tray Icon and give it some properties
        Launch.Tray = New NotifyIcon() With {
            .Icon = My.Resources.NorriVan_Logo_ico,
            .ContextMenuStrip = MainMenu,
            .Text = "Initialising...",
            .Visible = True
        }

        ' Setup-only mode skips database import and the timestamp check; the process stays alive
        ' with Setup open.
        If SetupOnly Then
            Launch.Tray.Text = "SETUP"
            Setup.Show()
            Exit Sub
        End If

        Launch.ProcessInfo = "INITIALISING"
        Files.Write_ProcessInfo()

        Import_Databases()

        Files.Read_ProcessLogCode()

        ' On first start, show Setup and stop here. The error icon marks that the extension
        ' executable is missing from VELRELIN_Path.
        If FirstStart Then
            If IO.File.Exists($"{Launch.VELRELIN_Path}\Trade Computer Extension Mk.II.exe") Then
                Launch.Tray.Icon = My.Resources.NorriVan_Logo_ico
            Else
                Launch.Tray.Icon = My.Resources.NorriVan_Error_ico
            End If

            Setup.Show()
            Exit Sub
        End If

        ' Pumps the message loop until Setup is hidden, so the timestamp check never runs while
        ' Setup is on screen.
        While Setup.Visible
            Application.DoEvents()
        End While

        If IO.File.Exists($"{Launch.SchemaLocation}\Timestamp.velrelin") Then
            Dim TimeStamp As Single = 0

            Try
                Using sr As IO.StreamReader = New IO.StreamReader($"{Launch.SchemaLocation}\Timestamp.velrelin")
                    ' The line converts implicitly to Single; a read or parse failure is swallowed
                    ' and leaves TimeStamp at 0, which makes the day gap large and forces a fresh
                    ' download.
                    TimeStamp = sr.ReadLine
                End Using

            Catch ex As Exception

            End Try

            Dim TimeStampVersion As Integer = CInt(Math.Truncate(TimeStamp))
            Dim UTCVersion As Integer = CInt(Math.Truncate(Date.UtcNow.ToOADate))

            ' Fraction of a day for each time; the 0.168 cut-off used below is about 4 hours 2
            ' minutes UTC.
            Dim TSTime As Single = TimeStamp - TimeStampVersion
            Dim UTCTime As Single = Date.UtcNow.ToOADate - UTCVersion


            If UTCVersion > TimeStampVersion Then
                ' And binds tighter than Or, so this reads (exactly one day later and past the
                ' cut-off) or two or more days later; e.g. stamp 100.1 with now 101.2 refreshes,
                ' while now 101.1 does not.
                If UTCVersion - TimeStampVersion = 1 And UTCTime > 0.168 Or UTCVersion - TimeStampVersion > 1 Then
                    IO.File.Delete($"{Launch.SchemaLocation}\Timestamp.velrelin")
                    Files.ProcessLogCode = 0
                    Files.DownloadControl()
                Else
                    ' Data counts as current here: relay files are rebuilt only when forced,
                    ' otherwise the process quits with exit code -1.
                    If Launch.ForceNewExtraction Then
                        Files.Prepare_Relay_Data_Folder()
                        Files.Create_Relay_Data_Files()
                    Else
                        Launch.Tray.Visible = False
                        Environment.Exit(-1)
                    End If
                End If

            Else
                ' Same day or a stamp in the future: refresh only if the stamp was written before
                ' the cut-off and now is past it, e.g. stamp 100.1 with now 100.2.
                If UTCTime > 0.168 And TSTime < 0.168 Then
                    IO.File.Delete($"{Launch.SchemaLocation}\Timestamp.velrelin")
                    Files.ProcessLogCode = 0
                    Files.DownloadControl()
                Else
                    If Launch.ForceNewExtraction Then
                        Files.Prepare_Relay_Data_Folder()
                        Files.Create_Relay_Data_Files()
                    Else
                        Launch.Tray.Visible = False
                        Environment.Exit(-1)
                    End If
                End If

            End If
        Else
            Files.DownloadControl()
        End If

    End Sub
    Private Sub AppContext_ThreadExit(sender As Object, e As EventArgs) Handles MyBase.ThreadExit
        Launch.Tray.Visible = False
    End Sub
    Private Sub MnuDisplayForm_Click(sender As Object, e As EventArgs) Handles SetupForm.Click

        If Setup.Visible Then
            Setup.Visible = False
        Else
            Setup.Visible = True
        End If
    End Sub
    Private Sub MnuExit_Click(sender As Object, e As EventArgs) Handles MnuExit.Click
        Launch.Tray.Visible = False
        Environment.Exit(-1)
    End Sub
End Class
