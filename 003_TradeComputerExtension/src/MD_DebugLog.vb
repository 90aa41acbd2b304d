''' <summary>
''' Writes diagnostic text files into the LOGS folder under AppPath: a buffered relay log, one file
''' per error, a daily event log and a monitor and panel setup dump. The relay log runs in three
''' steps: Debug_EDDB_Create writes the header and starts EDDB_Log_Timer, Debug_EDDB_Log queues
''' timestamped lines in EDDB_Log_Items, and Debug_EDDB_Writelog, the timer's Tick handler, appends
''' them and removes them from the queue. The relay path does nothing unless RelayLog is True, and
''' the event path does nothing unless EventLog is True. Debug_Errorlog always writes, then calls
''' Panel_MessageBox.ErrorHappened and waits on ErrCont or ErrTerm.
''' </summary>
Module MD_DebugLog
    ''' <summary>
    ''' Created anew by each call to Debug_EDDB_Create, which wires its Tick to Debug_EDDB_Writelog;
    ''' it is Nothing until then.
    ''' </summary>
    Public EDDB_Log_Timer As Timer
    ''' <summary>
    ''' Pending relay lines. Debug_EDDB_Log adds them, Debug_EDDB_Writelog drains them, and
    ''' Debug_EDDB_Create clears them.
    ''' </summary>
    Public EDDB_Log_Items As New List(Of String)
    ''' <summary>
    ''' The EventName recorded by the last appended event line. Only the append branch of
    ''' Debug_Eventlog updates it, so creating a new daily file leaves it unchanged.
    ''' </summary>
    Dim LastEvent As String = ""
    ''' <summary>
    ''' Starts a fresh relay log, because the header is written with append off. Queued lines are
    ''' then written every 2000 ms by the timer.
    ''' </summary>
    Public Sub Debug_EDDB_Create()
        ' With RelayLog False, no timer is created and no header is written, so lines passed to
        ' Debug_EDDB_Log are also ignored.
        If RelayLog = True Then
            Dim TmpVersionNr As String
            ' Supplies the working-set and paged memory figures written in the header.
            Dim Proc As Process = Process.GetCurrentProcess()
            EDDB_Log_Timer = New Timer With {
                .Interval = 2000
            }
            AddHandler EDDB_Log_Timer.Tick, AddressOf Debug_EDDB_Writelog
            ' Drops any lines queued before this call, so they never reach the new file.
            EDDB_Log_Items.Clear()
            If IO.Directory.Exists(AppPath & "\LOGS") = False Then
                IO.Directory.CreateDirectory(AppPath & "\LOGS")
            End If
            ' Used memory is total minus available. Example: 16 GiB total and 6 GiB available
            ' gives 10240 MB used.
            Dim MemInfo As New Microsoft.VisualBasic.Devices.ComputerInfo
            Dim AvailableRAM As ULong = ULong.Parse(MemInfo.AvailablePhysicalMemory.ToString)
            Dim UsedRAM As ULong = ULong.Parse(MemInfo.TotalPhysicalMemory.ToString) - ULong.Parse(MemInfo.AvailablePhysicalMemory.ToString)
            ' Version label example: VersionNr "1.2" with BetaNr "3" gives "1.2 - Beta 3". An
            ' empty BetaNr leaves VersionNr alone. The same rule is repeated in Debug_Errorlog and
            ' Debug_Eventlog.
            If BetaNr <> "" Then
                TmpVersionNr = VersionNr & " - Beta " & BetaNr
            Else
                TmpVersionNr = VersionNr
            End If
            Using file As New IO.StreamWriter(AppPath & "\LOGS\VELRELIN-Relay.log", False)
                file.WriteLine("VELRELIN-Relay Debug Process Log")
                file.WriteLine("==================================================================")
                ' Concatenating the DateTime uses the current culture's default format, unlike the
                ' explicit formats used elsewhere in this module.
                file.WriteLine("Created: " & DateTime.UtcNow)
                file.WriteLine("VELRELIN Version: " & TmpVersionNr)
                file.WriteLine("Installation Folder: " & AppPath)
                file.WriteLine("------------------------------------------------------------------")
                file.WriteLine("VELRELIN-Relay Auto-Update: " & Player.Relay_UpdateManagement)
                file.WriteLine("VELRELIN-Relay Process from Launcher: " & VELRELIN_start)
                file.WriteLine("VELRELIN-Relay Range: " & Relay_TempRadius & " LY")
                file.WriteLine("VELRELIN-Relay Trade Range: " & Player.Trade_Range & " LY")
                file.WriteLine("------------------------------------------------------------------")
                file.WriteLine("Available/Used Cores: " & AvailCPUCores & "/" & UsedCPUCores)
                ' 1024 ^ 2 is a Double, so the MB figures keep fractions. Example: 6442450944 /
                ' 1048576 = 6144.
                file.WriteLine("Memory free: " & AvailableRAM / 1024 ^ 2 & " MB")
                file.WriteLine("Memory used: " & UsedRAM / 1024 ^ 2 & " MB")
                ' VB's / always yields a Double. Example: a working set of 52428800 bytes prints
                ' as 50 MB.
                file.WriteLine("VELRELIN Memory used: " & Proc.WorkingSet64 / 1024 / 1024 & " MB")
                file.WriteLine("VELRELIN Paged Memory used: " & Proc.PagedMemorySize64 / 1024 / 1024 & " MB")
                file.WriteLine("------------------------------------------------------------------")
            End Using
            ' Starting the timer only after the Using block closes means the first tick appends
            ' below a complete header.
            EDDB_Log_Timer.Start()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Debug_EDDB_Log(str As String)
        ' Stamps the line at queue time, not write time, in 24-hour UTC. Example: "[14:05:09]
        ' text", even if the tick writes it up to two seconds later.
        If RelayLog = True Then
            EDDB_Log_Items.Add("[" & DateTime.UtcNow.ToString("HH:mm:ss") & "] " & str)
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Debug_EDDB_Writelog()
        If RelayLog = True Then
            ' Writes from a snapshot, because DoEvents below can run code that adds more lines to
            ' EDDB_Log_Items. Those lines stay queued for the next tick.
            Dim TmpList As New List(Of String)
            ' An empty queue opens no file, so an idle tick costs nothing beyond the check.
            If EDDB_Log_Items.Count <> 0 Then
                TmpList.AddRange(EDDB_Log_Items)
                ' Waits while another handle holds the file, keeping the UI responsive meanwhile.
                While FileInUse(AppPath & "\LOGS\VELRELIN-Relay.log")
                    Application.DoEvents()
                End While
                ' Opens in append mode, so each tick adds lines after the header written by
                ' Debug_EDDB_Create.
                Using file As New IO.StreamWriter(AppPath & "\LOGS\VELRELIN-Relay.log", True)
                    For Each line In TmpList
                        file.WriteLine(line)
                        ' Removes by value, so each written line removes one matching queued
                        ' entry, including duplicates.
                        EDDB_Log_Items.Remove(line)
                    Next
                End Using
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Debug_Errorlog(errText As String, Optional addText As String = "")
        ' Runs regardless of RelayLog and EventLog, so errors are always written to disk.
        If IO.Directory.Exists(AppPath & "\LOGS") = False Then
            IO.Directory.CreateDirectory(AppPath & "\LOGS")
        End If
        Dim TmpVersionNr As String
        If BetaNr <> "" Then
            TmpVersionNr = VersionNr & " - Beta " & BetaNr
        Else
            TmpVersionNr = VersionNr
        End If
        ' The file name has one-second resolution, so a second error in the same second replaces
        ' the earlier file.
        Using file As New IO.StreamWriter(AppPath & "\LOGS\ErrorDebug " & TmpVersionNr & " " & DateTime.UtcNow.ToString("dd-MM-yyyy HH-mm-ss") & ".log", False)
            file.WriteLine("VELRELIN Error Log")
            file.WriteLine("==================================================================")
            file.WriteLine("Created: " & DateTime.UtcNow.ToString("dd-MM-yyyy HH-mm-ss"))
            file.WriteLine("VELRELIN Version: " & TmpVersionNr)
            file.WriteLine("Installation Folder: " & AppPath)
            file.WriteLine("------------------------------------------------------------------")
            ' errText comes first, then addText. addText defaults to an empty string, so a call
            ' without it still writes a final blank line.
            file.WriteLine(errText)
            file.WriteLine("------------------------------------------------------------------")
            file.WriteLine(addText)
        End Using
        ' Blocks here, pumping messages, until ErrCont or ErrTerm is set. Only ErrCont is reset,
        ' so once ErrTerm is set, later errors no longer wait.
        Panel_MessageBox.ErrorHappened()
        While Not (ErrCont Or ErrTerm)
            Application.DoEvents()
        End While
        ErrCont = False
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Debug_Eventlog(eventText As String)
        ' Nothing is written when EventLog is False. LastEvent is then also left unchanged.
        If EventLog = True Then
            If IO.Directory.Exists(AppPath & "\LOGS") = False Then
                IO.Directory.CreateDirectory(AppPath & "\LOGS")
            End If
            Dim TmpVersionNr As String
            If BetaNr <> "" Then
                TmpVersionNr = VersionNr & " - Beta " & BetaNr
            Else
                TmpVersionNr = VersionNr
            End If
            ' One event file per UTC day. An existing file is appended to; otherwise it is created
            ' with a header.
            If IO.File.Exists(AppPath & "\LOGS\EventDebug " & TmpVersionNr & " " & DateTime.UtcNow.ToString("dd-MM-yyyy") & ".log") = True Then
                ' Each check and the Using line rebuild the path from UtcNow. A call that spans
                ' UTC midnight can therefore wait on one day's file and open the next day's.
                While FileInUse(AppPath & "\LOGS\EventDebug " & TmpVersionNr & " " & DateTime.UtcNow.ToString("dd-MM-yyyy") & ".log")
                    Application.DoEvents()
                End While
                Using file As New IO.StreamWriter(AppPath & "\LOGS\EventDebug " & TmpVersionNr & " " & DateTime.UtcNow.ToString("dd-MM-yyyy") & ".log", True)
                    ' Adds a separator whenever EventName differs from the last one seen.
                    ' LastEvent starts empty.
                    If EventName <> LastEvent Then
                        LastEvent = EventName
                        file.WriteLine("------------------------------------------------------------------")
                    End If
                    ' Entries in this branch use hyphens in the stamp, e.g. "[14-05-09]". The
                    ' first entry in a new file uses colons, e.g. "[14:05:09]".
                    file.WriteLine("[" & DateTime.UtcNow.ToString("HH-mm-ss") & "] " & eventText)
                End Using
            Else
                ' The new-file branch writes no separator and does not set LastEvent, so the next
                ' append writes a separator if EventName still differs from LastEvent.
                Using file As New IO.StreamWriter(AppPath & "\LOGS\EventDebug " & TmpVersionNr & " " & DateTime.UtcNow.ToString("dd-MM-yyyy") & ".log", False)
                    file.WriteLine("VELRELIN Event Log")
                    file.WriteLine("==================================================================")
                    file.WriteLine("Created: " & DateTime.UtcNow.ToString("dd-MM-yyyy HH-mm-ss"))
                    file.WriteLine("VELRELIN Version: " & TmpVersionNr)
                    file.WriteLine("------------------------------------------------------------------")
                    file.WriteLine("[" & DateTime.UtcNow.ToString("HH:mm:ss") & "] " & eventText)
                End Using
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Debug_MonitorSetup()
        ' Runs regardless of any logging flag and overwrites MonitorSetup.log on every call.
        If IO.Directory.Exists(AppPath & "\LOGS") = False Then
            IO.Directory.CreateDirectory(AppPath & "\LOGS")
        End If
        Using file As New IO.StreamWriter(AppPath & "\LOGS\MonitorSetup.log", False)
            file.WriteLine("Monitor Setup Detections")
            file.WriteLine("==================================================================")
            ' Monitor rows run 0 to AzMonitors - 1 and use columns 1 to 5 of Ar_Monitors.
            For i As Integer = 0 To AzMonitors - 1
                ' Columns 1 to 3 form the heading line and columns 4 and 5 the coordinate line.
                ' With AzMonitors at 0, the loop is skipped and only the section rules are
                ' written.
                file.WriteLine("Monitor " & Ar_Monitors(i, 1) & ": " & Ar_Monitors(i, 2) & " / " & Ar_Monitors(i, 3))
                file.WriteLine("X / Y Coords: " & Ar_Monitors(i, 4) & " / " & Ar_Monitors(i, 5))
                file.WriteLine("------------------------------------------------------------------")
                ' Sits inside the loop, so the same ScreenScaling value is repeated under each
                ' monitor's block.
                file.WriteLine("Screen Scaling: " & ScreenScaling)
            Next
            file.WriteLine("==================================================================")
            file.WriteLine("")
            file.WriteLine("Panel X / Y Coords, Scaling, Font")
            file.WriteLine("==================================================================")
            ' Assumes Ar_DBPanel has rows 1 to 25 and columns up to 7.
            For i As Integer = 1 To 25
                ' Writes columns 2 to 5 and 7 for each row. Column 6 is not written.
                file.WriteLine(Ar_DBPanel(i, 2) & ": X=" & Ar_DBPanel(i, 3) & " / Y=" & Ar_DBPanel(i, 4) & " / Z=" & Ar_DBPanel(i, 5) & " / F:" & Ar_DBPanel(i, 7))
            Next
            file.WriteLine("==================================================================")
            file.WriteLine("")
            file.WriteLine("Options")
            file.WriteLine("==================================================================")
            ' The option values are written as their default string forms.
            file.WriteLine("Multi-Monitor: " & MultiMonitor)
            file.WriteLine("Monitor Seleted: " & MonitorID)
            file.WriteLine("Free Panel Placement: " & FreePanelPos)
        End Using
    End Sub
End Module
