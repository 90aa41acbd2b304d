' Archives expired missions into the mission history, bundles diagnostic files into a 7-Zip
' archive, builds and opens mailto links, and counts visits to a station in the logbook. Every
' routine works on module-level arrays, counters and paths rather than on parameters and return
' values. Check_MissionExpired fills MissionData and MissionHistoryData before calling the
' parameterless DB routines, and calls IMP_MissionData once at the end if anything changed.
' NeueNachricht builds its query string through AddMailParam.
Imports System.IO
Imports System.Threading

Partial Module MD_VELRELIN_Subs

    Public Sub Check_MissionExpired()

        ' Read once, so every mission in this pass is compared against the same instant.
        Dim UTCZeit As Date = Date.UtcNow
        Dim xDate2 As Date
        Dim flag As Boolean = False
        Dim flag2 As Boolean

        ' The upper bound is evaluated once when the loop starts.
        For t = 0 To AzMissions - 1

            flag2 = False
            xDate2 = ConvertDate(Ar_Missions(t, 22))
            ' A date whose OADate is 0.0 (30 Dec 1899) counts as "no expiry", so that mission is
            ' never archived. Both sides of And are evaluated.
            If UTCZeit > xDate2 And xDate2.ToOADate <> 0.0 Then

                ' DB_Missions_DelEntry takes no arguments, and MissionData(1) is assigned just
                ' before it is called.
                MissionData(1) = Ar_Missions(t, 1)
                For u = 1 To 23

                    MissionHistoryData(u) = Ar_Missions(t, u)

                Next

                ' Slot 22 is overwritten with the archiving time instead of the copied expiry
                ' value. Slots 26 to 28 are filled from mission columns 27, 24 and 25, so the
                ' history layout differs from the mission layout beyond column 23.
                MissionHistoryData(22) = Date.UtcNow.ToString
                MissionHistoryData(24) = False
                MissionHistoryData(25) = False
                MissionHistoryData(26) = Ar_Missions(t, 27)
                MissionHistoryData(27) = Ar_Missions(t, 24)
                MissionHistoryData(28) = Ar_Missions(t, 25)


                DB_Missions_DelEntry()

                ' Duplicate guard: the entry is added only if no history row already has the same
                ' column-1 value.
                For u = 0 To AzMissionHistory - 1
                    If Ar_MissionHistory(u, 1) = MissionHistoryData(1) Then
                        flag2 = True
                        Exit For
                    End If

                Next
                Try

                    ' Any exception from the insert is swallowed. The mission is still counted as
                    ' changed, even though its deletion above has already run.
                    If flag2 = False Then DB_MissionHistory_AddEntry()

                Catch ex As Exception

                End Try

                flag = True

            End If

        Next

        ' Reloads mission data at most once per call, and only if at least one mission expired.
        If flag Then IMP_MissionData()

    End Sub

    Public Sub PrepareErrorFiles()

        Scan_Elite.Precheck_NetLog()
        Scan_Elite.EDLog_bestimmen()
        Scan_Elite.EDJournal_bestimmen()

        Dim MyFilenameOld As String = AppPath & "\JournalLast.log"
        Dim MyFilenameOldSt As String = AppPath & "\Status.json"
        Dim MyFilenameOldNetLog As String = AppPath & "\NetLogLast.log"


        ' These two copies are not guarded. If either source is missing, the exception leaves the
        ' method before ErrorFilesReady is set.
        System.IO.File.Copy(JournalPath, MyFilenameOld, True)
        System.IO.File.Copy(EDLogPath, MyFilenameOldNetLog, True)

        ' The live JSON snapshots are copied only when present. Status.json lands on the same path
        ' as MyFilenameOldSt, which is deleted in cleanup.
        If File.Exists(SGPath & "\Status.json") Then System.IO.File.Copy(SGPath & "\Status.json", AppPath & "\Status.json", True)
        If File.Exists(SGPath & "\NavRoute.json") Then System.IO.File.Copy(SGPath & "\NavRoute.json", AppPath & "\NavRoute.json", True)
        If File.Exists(SGPath & "\Backpack.json") Then System.IO.File.Copy(SGPath & "\Backpack.json", AppPath & "\Backpack.json", True)
        If File.Exists(SGPath & "\Cargo.json") Then System.IO.File.Copy(SGPath & "\Cargo.json", AppPath & "\Cargo.json", True)
        If File.Exists(SGPath & "\Market.json") Then System.IO.File.Copy(SGPath & "\Market.json", AppPath & "\Market.json", True)
        If File.Exists(SGPath & "\Outfitting.json") Then System.IO.File.Copy(SGPath & "\Outfitting.json", AppPath & "\Outfitting.json", True)
        If File.Exists(SGPath & "\Shipyard.json") Then System.IO.File.Copy(SGPath & "\Shipyard.json", AppPath & "\Shipyard.json", True)

        Dim VersionsNr As String
        ' Example: VersionNr "1.2" with BetaNr "3" gives "1.2_Beta3", so the archive is
        ' ErrorReportFiles_V1.2_Beta3.7z. An empty BetaNr gives ErrorReportFiles_V1.2.7z.
        If BetaNr <> "" Then
            VersionsNr = VersionNr & "_Beta" & BetaNr
        Else
            VersionsNr = VersionNr
        End If


        ' Each call runs 7z with "a", which adds to the same archive. Wait=True blocks until cmd
        ' exits. The extra quotes around the whole command let cmd /c keep the inner quotes around
        ' paths that contain spaces.
        If File.Exists(AppPath & "\StatusReport.txt") Then Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\StatusReport.txt""""", AppWinStyle.Hide, True)
        If File.Exists(AppPath & "\Status.json") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\Status.json""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If
        If File.Exists(AppPath & "\NavRoute.json") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\NavRoute.json""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If
        If File.Exists(AppPath & "\Backpack.json") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\Backpack.json""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If
        If File.Exists(AppPath & "\Cargo.json") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\Cargo.json""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If
        If File.Exists(AppPath & "\Market.json") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\Market.json""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If
        If File.Exists(AppPath & "\Shipyard.json") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\Shipyard.json""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If
        If File.Exists(AppPath & "\Outfitting.json") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\Outfitting.json""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If
        If File.Exists(AppPath & "\VELRELIN-RELAY\VELRELIN-Relay.config") Then
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\VELRELIN-RELAY\VELRELIN-Relay.config""""", AppWinStyle.Hide, True)
            Thread.Sleep(500)
        End If



        ' These items are added without an existence check. The CMDR, DB, EDMC_Data and LOGS
        ' folders are added recursively as directories.
        Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\VELRELIN.config""""", AppWinStyle.Hide, True)
        Thread.Sleep(500)
        Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & MyFilenameOldNetLog & """""", AppWinStyle.Hide, True)
        Thread.Sleep(500)
        Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & MyFilenameOld & """""", AppWinStyle.Hide, True)
        Thread.Sleep(1000)
        Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\CMDR""""", AppWinStyle.Hide, True)
        Thread.Sleep(1000)
        Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\DB""""", AppWinStyle.Hide, True)
        Thread.Sleep(1000)
        Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\EDMC_Data""""", AppWinStyle.Hide, True)
        Thread.Sleep(1000)
        Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionsNr & ".7z"" """ & AppPath & "\LOGS""""", AppWinStyle.Hide, True)

        ' The first failing delete skips every later one, silently.
        Try

            File.Delete(MyFilenameOld)
            File.Delete(MyFilenameOldSt)
            File.Delete(MyFilenameOldNetLog)

            If File.Exists(AppPath & "\NavRoute.json") Then File.Delete(AppPath & "\NavRoute.json")
            If File.Exists(AppPath & "\Backpack.json") Then File.Delete(AppPath & "\Backpack.json")
            If File.Exists(AppPath & "\Cargo.json") Then File.Delete(AppPath & "\Cargo.json")
            If File.Exists(AppPath & "\Market.json") Then File.Delete(AppPath & "\Market.json")
            If File.Exists(AppPath & "\Shipyard.json") Then File.Delete(AppPath & "\Shipyard.json")
            If File.Exists(AppPath & "\Outfitting.json") Then File.Delete(AppPath & "\Outfitting.json")

        Catch ex As Exception

        End Try

        ' Set even if some archive steps failed, because the result of Shell is not checked.
        ErrorFilesReady = True

    End Sub

    ''' <summary>
    ''' Builds "mailto: " plus the recipient plus the query. Example: recipient R, subject "Hi",
    ''' body "x"+LF+"y" gives "mailto: R?subject=Hi&amp;body=x%0ay". Only CR and LF are
    ''' percent-encoded; spaces, "&amp;" and "?" in the subject or body pass through unchanged.
    ''' </summary>
    Public Sub NeueNachricht(ByVal sRecipient As String, Optional ByVal sSubject As String = "", Optional ByVal sBody As String = "")
        Dim sAllParam As String = ""

        ' An empty subject or body is left out entirely, so the query string may be empty.
        If sSubject.Length > 0 Then
            AddMailParam(sAllParam, "subject=" & sSubject)
        End If

        If sBody.Length > 0 Then
            AddMailParam(sAllParam, "body=" & sBody.Replace(vbLf, "%0a").Replace(vbCr, "%0d"))
        End If

        Process.Start("mailto: " & sRecipient & sAllParam)
    End Sub

    Public Sub AddMailParam(ByRef sAllParam As String, ByVal sParam As String)
        ' The first parameter opens the query with "?"; each later one is joined with "&".
        If sAllParam = String.Empty Then
            sAllParam = "?" & sParam
        Else
            sAllParam &= "&" & sParam
        End If
    End Sub

    Public Sub SendMail(ByVal MailtoStr As String)
        Dim p As New Process
        p.StartInfo.FileName = MailtoStr
        ' Shell execution hands a mailto or other URI to its registered handler. Dispose runs
        ' right after Start without waiting, so this call does not track the launched program.
        p.StartInfo.UseShellExecute = True
        p.StartInfo.RedirectStandardOutput = False
        p.Start()
        p.Dispose()
    End Sub

    Public Sub Count_Station_visits(ByVal SName As String, ByVal LName As String)

        ' With MarketID 0, both Station_Visits and Last_Station_visit keep their previous values.
        If Current.MarketID <> 0 Then

            Station_Visits = 0
            Dim i As Int64


            ' Walks the logbook from index AzLogbook down to 1, so index 0 is never examined. A
            ' row counts only when both column 4 (SName) and column 5 (LName) match exactly.
            For i = AzLogbook To 1 Step -1

                If Ar_DBLogbook(i, 4) = SName And Ar_DBLogbook(i, 5) = LName Then

                    Station_Visits = Station_Visits + 1

                    ' The first hit in this backward walk is the highest-indexed match, and its
                    ' column 2 becomes Last_Station_visit. With no match, the count is 0 and
                    ' Last_Station_visit is left unchanged.
                    If Station_Visits = 1 Then
                        Last_Station_visit = Ar_DBLogbook(i, 2)
                    End If

                End If

            Next

        End If

    End Sub

End Module
