' Starts and stops an external relay executable, brings the game or a panel window to the front,
' and picks how many CPU cores to use from current load. It also detects a named background
' process through WMI, rewrites the app config file to add a verbose-logging attribute, and writes
' text to the clipboard from a dedicated STA thread. It exports the current destination as a small
' JSON file and packs the event-reporter switches into a numeric bit mask and back. All of these
' share module-level state such as Player, EveRep and EventReporterID, so EventReporter_SetID
' expects EventReporterID to have been filled, for example by EventReporter_GetID.
Imports System.IO
Imports System.Threading


Partial Module MD_VELRELIN_Subs

    ''' <summary>
    ''' Carries the text to a separate thread, because WinForms clipboard calls need a
    ''' single-threaded apartment that the caller's thread may not have.
    ''' </summary>
    Private Class ThreadSafeClassWithEntryPointGen
        Public ClipText As String
        Public Sub STAThreadEntryPointGen()
            Clipboard.SetText(ClipText)
        End Sub
    End Class

    ''' <summary>
    ''' Runs only when ChkRelayProcess reports the relay, and then kills every process with that
    ''' name.
    ''' </summary>
    Public Sub NorriVan_stop()

        If ChkRelayProcess() Then

            Dim processes() As Process
            processes = Process.GetProcessesByName("VELRELIN-Relay")

            ' Both exception types are swallowed so that one process that cannot be killed, or has
            ' already exited, does not stop the rest of the loop.
            For Each p As Process In processes
                Try
                    p.Kill()
                    ' Blocks until each killed process is gone, so the relay is fully down when
                    ' this returns.
                    p.WaitForExit()

                Catch ex As System.ComponentModel.Win32Exception

                Catch ex As System.InvalidOperationException

                End Try
            Next p
        End If
    End Sub
    ''' <summary>
    ''' Does nothing if the relay already runs; otherwise it launches it with -Setup and the sphere
    ''' radius and does not return until the relay exits.
    ''' </summary>
    Public Sub NorriVan_Setup_start()

        If ChkRelayProcess() Then
        Else
            Dim Relay As New ProcessStartInfo

            Using myProcess As New Process()
                myProcess.StartInfo.FileName = Path.Combine(AppPath, "VELRELIN-RELAY", "VELRELIN-Relay.exe")
                myProcess.StartInfo.Arguments = "-Setup -SR:" & Player.InformationSphere_Radius
                myProcess.Start()
                ' Pumping messages while polling keeps the UI responsive during the wait, but it
                ' also lets other UI events run in the meantime.
                Do Until myProcess.HasExited = True
                    Application.DoEvents()
                Loop
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Unlike the setup start, this returns right after launch; disposing the Process object only
    ''' releases its handle and leaves the relay running.
    ''' </summary>
    Public Sub NorriVan_Force_start()

        If ChkRelayProcess() Then
        Else
            Dim Relay As New ProcessStartInfo
            Dim ResSites As String = ""
            If Player.Relay_MiningSites Then
                ResSites = " -RESSites"
            End If
            Using myProcess As New Process()
                myProcess.StartInfo.FileName = Path.Combine(AppPath, "VELRELIN-RELAY", "VELRELIN-Relay.exe")
                ' ResSites carries its own leading space, so radius 50 with mining sites on gives
                ' "-Force -SR:50 -RESSites".
                myProcess.StartInfo.Arguments = "-Force -SR:" & Player.InformationSphere_Radius & ResSites
                myProcess.Start()
            End Using
        End If
    End Sub
    Public Sub ED_Activate()

        Try
            ' Any failure, such as no window with that title, is ignored.
            If EDRun And ManualFocus = False Then
                AppActivate("Elite - Dangerous (CLIENT)")
            End If
        Catch ex As Exception
        End Try

        If Not Panel_Cont.Visible Then
            If UIButtonsRemoval Then
                UIActiveCheck.Enabled = False
                UIActiveCheck.Enabled = True
            End If
        End If
        ' Lets pending window messages from the activation and timer toggle run before returning.
        Application.DoEvents()
    End Sub
    Public Sub VELRELIN_Activate(PanelText As String)

        ' Activation is skipped only when ManualFocus is on and ManualOverride is off, and
        ' activation errors are ignored.
        If ManualFocus And ManualOverride = False Then
        Else
            Try
                AppActivate(PanelText)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Public Sub EvalCPUCores()
        If DynamicCores Then
            CPUCores = Environment.ProcessorCount
            Dim cpuCounter As New PerformanceCounter("Processor", "% Processor Time", "_Total")
            ' The first reading of a processor-time counter is always 0, so a second sample taken
            ' after 500 ms gives the real load.
            cpuCounter.NextValue()
            System.Threading.Thread.Sleep(500)
            Application.DoEvents()
            Dim cpuUsage As Single = cpuCounter.NextValue()
            ' With 8 cores at 37.5% load this gives floor(8 × 62.5 / 100) = 5; at full load it
            ' gives 0, which the next lines raise to 1.
            DynCores = CInt(Math.Floor(CPUCores * (100 - cpuUsage) / 100))
            If DynCores > MaxCPUCores Then DynCores = MaxCPUCores
            If DynCores < 1 Then DynCores = 1
            UsedCPUCores = DynCores
        Else
            UsedCPUCores = SelectedCPUCores
        End If
    End Sub
    Public Sub ChkEDMCProcess()

        ' Starts as false, so any early exit or a failed WMI query leaves it reporting "not
        ' running".
        EDMC.RunInBackground = False

        Try
            Dim processName As String = "EDMarketConnector.exe"
            ' Counts processes with that exact image name through a WMI query; zero means not
            ' running.
            If GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2").ExecQuery("select * from win32_process where name='" & processName & "'").Count = 0 Then
                EDMC.RunInBackground = False
            Else
                EDMC.RunInBackground = True
            End If
        Catch ex As Exception
            EDMC.RunInBackground = False
        End Try

    End Sub
    Public Sub Set_Verbose()
        Dim verline As String
        Dim verstring As String = "VerboseLogging=""1"""

        Dim Text As String
        Dim Text_Stripped As Long
        Dim AppConfigPath As String
        Dim AppConfig As String = AppConfig_Path
        ' Drops the last 13 characters of the config path, which assumes a 13-character file name
        ' and leaves the folder with its trailing separator.
        AppConfigPath = Left(AppConfig, Len(AppConfig) - 13)

        If My.Computer.FileSystem.FileExists(AppConfig) Then
            Try
                ' File.Move throws if the target exists, so an old backup is removed first; a
                ' failed delete is ignored and then surfaces at the move.
                File.Delete(AppConfigPath & "AppConfig.bak")
            Catch ex As Exception
            End Try
            File.Move(AppConfig, AppConfigPath & "AppConfig.bak")
            Using sw As StreamWriter = File.CreateText(AppConfig_Path)
                ' Reads from the backup while writing a fresh file under the original name, so the
                ' backup is always the pre-edit copy.
                For Each Line As String In File.ReadLines(AppConfigPath & "AppConfig.bak")
                    Application.DoEvents()
                    Text = Line
                    ' For an empty line Text_Stripped keeps the previous line's code, which is
                    ' harmless because trimming an empty string changes nothing.
                    If Text <> "" Then
                        Text_Stripped = Asc(Text)
                    End If
                    ' Codes 9, 160 and 32 are tab, non-breaking space and space; the trimmed text
                    ' is what gets written, so leading indentation is lost on output.
                    If Text_Stripped = 9 Or Text_Stripped = 160 Or Text_Stripped = 32 Then
                        ' TrimStart removes only the leading indent, so an indented "<Network" line
                        ' still matches below.
                        Text = Text.TrimStart(Chr(Text_Stripped))
                    End If
                    ' Only a line that is exactly "<Network" matches, and the attribute line is
                    ' inserted directly after it.
                    If Text = "<Network" Then
                        sw.WriteLine(Text)
                        sw.WriteLine(verstring)
                        VerLog = True
                    Else
                        sw.WriteLine(Text)
                    End If
                Next
            End Using
        End If
    End Sub
    Public Sub Set_Clipboard(cText As String, Optional ctrlName As String = "")

        Dim TSC As New ThreadSafeClassWithEntryPointGen
        TSC.ClipText = cText

        ' Nothing is copied while journals are being processed.
        If ProcessJournals Then
        Else
            ' A Nothing or empty text is skipped, as SetText does not accept either.
            If String.IsNullOrEmpty(TSC.ClipText) Then
            Else
                Try
                    Dim thread As New Thread(AddressOf TSC.STAThreadEntryPointGen)
                    thread.SetApartmentState(ApartmentState.STA)
                    thread.Start()
                    ' Join makes the call synchronous, so the read-back below sees the new
                    ' clipboard content.
                    thread.Join()
                    If EveRep.Flight Then
                        ' The success bar and log entry appear only when Flight reporting is on
                        ' and the clipboard reads back the same text.
                        If Clipboard.GetText = TSC.ClipText Then
                            Panel_EventReporter.EventBar(CL_ClipboardUpdated, 3, 0, 1000)
                            Debug_Eventlog("Clipboard updated from process/event: " & ctrlName & "/" & EventName)
                        End If
                    End If
                Catch ex As Exception
                    Debug_Eventlog("Clipboard error from process: " & ctrlName & "/" & EventName)
                End Try
            End If
        End If

    End Sub
    Public Sub SendDestinationToFile()
        ' A StarID of 0 means no destination, so nothing is written.
        If Player.DestinationToFile And ShipDestination.Destination.StarID <> 0 Then
            If ShipDestination.Destination.StationName = "" And ShipDestination.Destination.StationID <> 0 Then
                ' Fills a blank station name from column 2 of the market table when a station ID
                ' is known.
                ShipDestination.Destination.StationName = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2)
            End If
            Try
                ' The file is overwritten each time, leaving one line such as {"StarSystem":"X",
                ' "Station":"Y"}.
                Using sw As StreamWriter = New StreamWriter(AppPath & "\DUMP\Destination.json")
                    sw.WriteLine("{""StarSystem"":""" & Ar_DBStars(ShipDestination.Destination.StarID, 2).ToString() & """, ""Station"":""" & ShipDestination.Destination.StationName & """}")
                End Using
            Catch ex As Exception
                Debug_Eventlog("Export Destination to file error: " & ex.ToString)
            End Try
        End If
    End Sub
    Public Sub EventReporter_GetID()
        ' Each switch maps to one bit from 1 to 16, with bit 0 unused, so OnError and Flight on
        ' give 2 + 2048 = 2050.
        Dim EveRepID As Decimal = 0
        EventReporterID = 0
        If EveRep.OnError = True Then EveRepID = EveRepID + 2 ^ 1
        If EveRep.BountyEarned = True Then EveRepID = EveRepID + 2 ^ 2
        If EveRep.RewardsPaid = True Then EveRepID = EveRepID + 2 ^ 3
        If EveRep.RestockItems = True Then EveRepID = EveRepID + 2 ^ 4
        If EveRep.BuyItems = True Then EveRepID = EveRepID + 2 ^ 5
        If EveRep.SellItems = True Then EveRepID = EveRepID + 2 ^ 6
        If EveRep.Cargo = True Then EveRepID = EveRepID + 2 ^ 7
        If EveRep.Crew = True Then EveRepID = EveRepID + 2 ^ 8
        If EveRep.Died = True Then EveRepID = EveRepID + 2 ^ 9
        If EveRep.Warning = True Then EveRepID = EveRepID + 2 ^ 10
        If EveRep.Flight = True Then EveRepID = EveRepID + 2 ^ 11
        If EveRep.Damage = True Then EveRepID = EveRepID + 2 ^ 12
        If EveRep.Missions = True Then EveRepID = EveRepID + 2 ^ 13
        If EveRep.Progress = True Then EveRepID = EveRepID + 2 ^ 14
        If EveRep.Scan = True Then EveRepID = EveRepID + 2 ^ 15
        If EveRep.ShoppingAlert = True Then EveRepID = EveRepID + 2 ^ 16
        EventReporterID = EveRepID
    End Sub
    ''' <summary>
    ''' Inverse of EventReporter_GetID: every switch is set on, then each switch whose bit is clear
    ''' in EventReporterID is turned off, so 2050 leaves only OnError and Flight on.
    ''' </summary>
    Public Sub EventReporter_SetID()
        EveRep.BountyEarned = True
        EveRep.BuyItems = True
        EveRep.Cargo = True
        EveRep.Crew = True
        EveRep.Damage = True
        EveRep.Died = True
        EveRep.Flight = True
        EveRep.Missions = True
        EveRep.OnError = True
        EveRep.Progress = True
        EveRep.RestockItems = True
        EveRep.RewardsPaid = True
        EveRep.Scan = True
        EveRep.SellItems = True
        EveRep.Warning = True
        EveRep.ShoppingAlert = True
        If (EventReporterID And 2 ^ 1) = 0 Then EveRep.OnError = False
        If (EventReporterID And 2 ^ 2) = 0 Then EveRep.BountyEarned = False
        If (EventReporterID And 2 ^ 3) = 0 Then EveRep.RewardsPaid = False
        If (EventReporterID And 2 ^ 4) = 0 Then EveRep.RestockItems = False
        If (EventReporterID And 2 ^ 5) = 0 Then EveRep.BuyItems = False
        If (EventReporterID And 2 ^ 6) = 0 Then EveRep.SellItems = False
        If (EventReporterID And 2 ^ 7) = 0 Then EveRep.Cargo = False
        If (EventReporterID And 2 ^ 8) = 0 Then EveRep.Crew = False
        If (EventReporterID And 2 ^ 9) = 0 Then EveRep.Died = False
        If (EventReporterID And 2 ^ 10) = 0 Then EveRep.Warning = False
        If (EventReporterID And 2 ^ 11) = 0 Then EveRep.Flight = False
        If (EventReporterID And 2 ^ 12) = 0 Then EveRep.Damage = False
        If (EventReporterID And 2 ^ 13) = 0 Then EveRep.Missions = False
        If (EventReporterID And 2 ^ 14) = 0 Then EveRep.Progress = False
        If (EventReporterID And 2 ^ 15) = 0 Then EveRep.Scan = False
        If (EventReporterID And 2 ^ 16) = 0 Then EveRep.ShoppingAlert = False
    End Sub
End Module
