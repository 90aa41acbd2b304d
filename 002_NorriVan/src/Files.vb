' Fetches a station dump and a populated-systems dump, either by two asynchronous WebClient
' downloads or by picking them up from the browser's download folder, gunzips them and feeds their
' lines in batches of one line per core to parallel block routines. The per-core result lists are
' then appended to the output files. The stage reached is kept in process.log (1 fetched, 2
' decompressed, 3 systems written, 4 stations written), so a restarted run skips finished stages,
' while Relay.activity carries a three-line status. Further routines read the output files back
' into arrays aligned with the database rows and run the update blocks in the order IDs, prices,
' stations, systems, factions.
Imports System.ComponentModel
Imports System.Net
Imports System.IO
Imports System.Data.Odbc
Imports System.Xml.Serialization
Imports System.Data.SQLite
Imports System.IO.Compression

Module Files

    ''' <summary>
    ''' Only Downloader, the station download, has event handlers in this module; Downloader2 is
    ''' followed through its IsBusy property instead. Both are replaced by a new WebClient each time
    ''' their start routine runs.
    ''' </summary>
    Public WithEvents Downloader, Downloader2 As WebClient
    Public retCode As Integer
    ''' <summary>
    ''' Line count of the dump file being processed, set by Count_Lines; it is the denominator of
    ''' every percentage and time estimate in the extraction loops and the divisor for the stored
    ''' per-line averages.
    ''' </summary>
    Public AzData As Integer
    ' Scratch object of the parallel blocks: one per thread, so that blocks running at once do not
    ' parse into each other's object.
    <ThreadStatic> Public JsonObject
    ''' <summary>
    ''' AvgInterval is the milliseconds per processed line used by Get_EstimatedTime; TotalTimeMS
    ''' sums the batch times of the current stage and is reset when a stage starts.
    ''' </summary>
    Public AvgInterval As Integer, TopInterval As Integer, TotalTimeMS As Long
    Public TopCount As Integer
    ''' <summary>
    ''' Per-line averages in milliseconds from the last completed station (Spansh) and systems
    ''' (EDSM) stages; when non-zero they replace the running average in Get_EstimatedTime, and they
    ''' are saved through Save_AppConfig.
    ''' </summary>
    Public TotalAvgSpansh As Integer, TotalAvgEDSM As Integer
    ''' <summary>
    ''' Per-core output lists, used at indices 0 to UsedCPUCores - 1 and recreated for each stage;
    ''' the Write_ routines append them to their files in core order, core 0 first.
    ''' </summary>
    Public PriceArr As List(Of String)()
    Public StationArr As List(Of String)()
    Public SystemArr As List(Of String)()
    Public FactionArr As List(Of String)()
    Public MiningSiteArr As List(Of String)()
    ''' <summary>
    ''' Completion flags indexed by block number; they are ReDim'ed to UsedCPUCores, giving indices
    ''' 0 to UsedCPUCores, and the single-block paths of the Update_ routines wait on index 1 and
    ''' reset it afterwards.
    ''' </summary>
    Public PP_Stations_BlockReady() As Boolean
    Public PP_Prices_BlockReady() As Boolean
    Public PP_Systems_BlockReady() As Boolean
    ''' <summary>
    ''' PP_Start sets the price and station flags False before launching its two routines and then
    ''' waits until both are True.
    ''' </summary>
    Public PP_Prices_Ready, PP_Stations_Ready, PP_Systems_Ready As Boolean
    Public Ar_REF_Stardata() As String
    Public Ar_REF_Stars() As Object, SSdata As Object
    ''' <summary>
    ''' One flag per star row, sized by Update_Systems.
    ''' </summary>
    Public SSUpdate() As Boolean
    Public ExtractMiningSites As Boolean
    Public PriceStr() As String, NetLog_Path As String, EDLogPath As String
    Public StationStr() As String, Mdata As Object, AzPlayerShips As Integer, EDLog_AzGesamt As Integer
    Public Ar_PlayerShips As Object, AzEDDB As Integer, Ar_EDDB As Object, ArNetLog As Object, StarID As Integer
    ''' <summary>
    ''' errorlevel counts retries of Decompress_dump2 on an unchanged archive; NoUpdate has one
    ''' entry per core and is sized by Update_Stations; DoUpdate, when True after a block run,
    ''' triggers the matching database write and is cleared after each Update_ routine; AbortUpdate
    ''' makes the reading loops stop early.
    ''' </summary>
    Public errorlevel As Integer, NoUpdate() As Boolean, DoUpdate As Boolean, XVal As Long, AbortUpdate As Boolean, ProcTicks As Long
    Public EDDB_SystemFactions As Object, AzEDDBSystemFactions As Integer
    ''' <summary>
    ''' DL_Processed becomes True once the station download has reported any progress, which tells
    ''' the completion handler whether the failure came before any data arrived; DL_Blocked asks
    ''' FileControl to wait and start the download again.
    ''' </summary>
    Public DL_Processed, DL_Blocked As Boolean
    ''' <summary>
    ''' ProcessLogCode is the persisted stage reached (see Write_ProcessLogCode); Lastppp is the
    ''' last reported progress in tenths, written to Relay.activity, with -1 used for phases that
    ''' have no percentage.
    ''' </summary>
    Public ProcessLogCode, Lastppp As Integer, LastActivity As String
    ''' <summary>
    ''' Set by the two decompress routines when gunzipping fails, and read by FileControl and
    ''' DownloadControl.
    ''' </summary>
    Public Err_DecompressFileEDSM, Err_DecompressFileSpansh As Boolean
    ''' <summary>
    ''' t drives FileControl while downloads run, fc drives BrowserDownloadControl while the browser
    ''' fetches the dumps; both are WinForms timers, so their ticks run on the UI thread.
    ''' </summary>
    Public t As New System.Windows.Forms.Timer
    Public fc As New System.Windows.Forms.Timer
    ''' <summary>
    ''' DownloadServerNames and the two address lists are parallel and indexed by
    ''' Launch.SelectedServerID; the name "Download by Browser" selects the browser path.
    ''' ProcStrings holds one batch of dump lines, one per core, for the parallel blocks.
    ''' </summary>
    Public DownloadServerNames As New List(Of String), DownloadServerAddressSystems As New List(Of String), DownloadServerAddressStations As New List(Of String), ProcStrings As New List(Of String)
    ''' <summary>
    ''' Entries of the form "id64:power" taken from the station dump before the systems stage;
    ''' cleared again before the station stage.
    ''' </summary>
    Public PowerStr As New List(Of String)
    ''' <summary>
    ''' System addresses, as strings, of markets within Launch.SphereRange of StarID, built by
    ''' Set_StarIndex; with LimitedExtraction only station lines whose address is listed here are
    ''' processed.
    ''' </summary>
    Public StarIndex As New List(Of String)
    ''' <summary>
    ''' The seven REF_Fac lists are parallel: entry n of each comes from line n of Factions.csv as
    ''' read by Create_REF_Factiondata.
    ''' </summary>
    Public REF_FacInf As New List(Of String)
    Public REF_FacName As New List(Of String)
    Public REF_FacGov As New List(Of String)
    Public REF_FacAll As New List(Of String)
    Public REF_FacUpdate As New List(Of String)
    Public REF_FacState As New List(Of String)
    Public REF_FacStarID As New List(Of String)

    ''' <summary>
    ''' Starts one acquisition round: arms t for FileControl and then, for a server address, starts
    ''' both downloads, or for the browser option deletes old archives and either reuses dumps
    ''' already in the download folder or opens both dump addresses and arms fc. Work only starts at
    ''' ProcessLogCode 0; FileControl and the decompress error paths call this again to retry.
    ''' </summary>
    Public Sub DownloadControl()

        t.Interval = 5000 ' Timer für Downloader abfragen
        ' FileControl then runs every 5 seconds until it stops this timer itself; it is added
        ' once, as a retry comes through here again.
        If Err_DecompressFileEDSM = False Or Err_DecompressFileSpansh = True Then RemoveHandler t.Tick, AddressOf FileControl : AddHandler t.Tick, AddressOf FileControl ' Hinzufügen des Event Handlers
        ' The two-second pause blocks the calling thread before t starts, on every retry as well.
        Threading.Thread.Sleep(2000)
        t.Start()

        If DownloadServerNames.Item(Launch.SelectedServerID) <> "Download by Browser" Then ' Check if the download target is an address or the browser for pickup (as the browser may not be able to automatically download the raw file.)

            If ProcessLogCode = 0 Then ' Als erstes wird immer die Stationsdatei aktualisiert / abgerufen. 

                ' Cleared so that a failure from an earlier round does not send FileControl
                ' straight into another retry.
                DL_Blocked = False

                Launch.ProcessInfo = "DOWNLOADING"
                LastActivity = "DOWNLOADING DATA DUMPS FROM " & UCase(DownloadServerNames(Launch.SelectedServerID))
                Write_ProcessInfo()
                ' Both downloads run at the same time; each start routine returns at once if its
                ' busy flag is still set.
                DownloadSpanshStart()
                DownloadEDSMStart()

            End If

        Else

            fc.Interval = 2500 ' Timer für Dumpfile abfragen
            ' Once fc is started, each tick calls BrowserDownloadControl.
            If Err_DecompressFileEDSM = False Or Err_DecompressFileSpansh = True Then AddHandler fc.Tick, AddressOf BrowserDownloadControl ' Hinzufügen des Event Handlers

            If ProcessLogCode = 0 Then

                Launch.ProcessInfo = "WAITING"
                LastActivity = "DOWNLOAD OF DATA DUMPS BY BROWSER"
                Launch.Tray.Text = "Waiting for dumps to be downloaded by the browser"
                Write_ProcessInfo()

                ' Alte Datendumps vorher testweise löschen.
                If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json.gz") = True Then File.Delete(Launch.SchemaLocation & "\galaxy_stations.json.gz")
                ' Removing both archives from SchemaLocation makes FileControl's browser wait loop
                ' hold until fresh copies have been moved in.
                If File.Exists(Launch.SchemaLocation & "\systemsPopulated.json.gz") = True Then File.Delete(Launch.SchemaLocation & "\systemsPopulated.json.gz")

                ' Only when both dumps already lie in the browser's download folder is the user
                ' asked whether to reuse them; otherwise the browser is sent to fetch both.
                If File.Exists(Launch.DownloadFolder & "\galaxy_stations.json.gz") = True And File.Exists(Launch.DownloadFolder & "\systemsPopulated.json.gz") = True Then

                    ' Disabling t keeps FileControl from ticking while the modal question is open.
                    t.Enabled = False

                    Select Case MsgBox("Dump files are present in the download folder of your browser!" & vbCrLf &
                               "Are these files current and should VELRELIN-Relay use these files?", vbYesNo, "VELRELIN-RELAY REQUEST")

                        Case vbYes

                            ' Yes moves the existing dumps right away; BrowserDownloadControl
                            ' starts fc itself if a file is still missing or locked.
                            BrowserDownloadControl()

                        Case vbNo

                            ' WScript.Shell.Run with an address opens it through its default
                            ' handler, normally the browser, which then saves the dump to the
                            ' download folder that fc watches.
                            Dim objShell As Object = CreateObject("WScript.Shell")
                            Dim objShell2 As Object = CreateObject("WScript.Shell")
                            objShell.Run("https://downloads.spansh.co.uk/galaxy_stations.json.gz")
                            objShell2.Run("https://www.edsm.net/dump/systemsPopulated.json.gz")
                            fc.Start()

                    End Select

                    t.Enabled = True

                Else

                    Dim objShell As Object = CreateObject("WScript.Shell")
                    Dim objShell2 As Object = CreateObject("WScript.Shell")
                    objShell.Run("https://downloads.spansh.co.uk/galaxy_stations.json.gz")
                    objShell2.Run("https://www.edsm.net/dump/systemsPopulated.json.gz")
                    fc.Start()

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Starts the station dump download into SchemaLocation\galaxy_stations.json.gz. IsDownloading1
    ''' refuses a second start and is cleared by the progress handler at 100% or by the completion
    ''' handler on error.
    ''' </summary>
    Public Sub DownloadSpanshStart()

        If Launch.IsDownloading1 = True Then Exit Sub

        Launch.IsDownloading1 = True
        Downloader = New WebClient
        Downloader.Headers.Add("User-Agent", "Mozilla/4.0 (compatible; MSIE 8.0)")
        Downloader.DownloadFileAsync(New Uri(DownloadServerAddressStations.Item(Launch.SelectedServerID)), Launch.SchemaLocation & "\galaxy_stations.json.gz")
        Launch.Tray.Icon = My.Resources.NorriVan_Download_ico

    End Sub

    ''' <summary>
    ''' Starts the populated-systems download into SchemaLocation\systemsPopulated.json.gz, guarded
    ''' by IsDownloading2 in the same way; as this download has no handlers, callers follow its end
    ''' through Downloader2.IsBusy.
    ''' </summary>
    Public Sub DownloadEDSMStart()

        If Launch.IsDownloading2 = True Then Exit Sub

        Launch.IsDownloading2 = True
        Downloader2 = New WebClient
        Downloader2.Headers.Add("User-Agent", "Mozilla/4.0 (compatible; MSIE 8.0)")
        Downloader2.DownloadFileAsync(New Uri(DownloadServerAddressSystems.Item(Launch.SelectedServerID)), Launch.SchemaLocation & "\systemsPopulated.json.gz")
        Launch.Tray.Icon = My.Resources.NorriVan_Download_ico

    End Sub

    ''' <summary>
    ''' Only the station download reports progress here. At 100% it clears both busy flags and
    ''' records stage 1; FileControl still waits for the systems download itself.
    ''' </summary>
    Private Sub Downloader_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles Downloader.DownloadProgressChanged

        Dim str As String

        DL_Processed = True

        ' Server names longer than 40 characters are shortened to their first 37 characters plus
        ' "..." for the tray text, so a 50-character name becomes 40 characters.
        If Len(DownloadServerNames.Item(Launch.SelectedServerID)) > 40 Then

            str = Left(DownloadServerNames.Item(Launch.SelectedServerID), 37) & "..."

        Else
            str = DownloadServerNames.Item(Launch.SelectedServerID)
        End If

        Launch.Tray.Text = "Download Progress: " & e.ProgressPercentage & "%" & vbCrLf & str

        ' Relay.activity is rewritten only when the tenth changes: at 47% Floor(4.7) is 4, so the
        ' file is written once between 40% and 49%.
        If Math.Floor(e.ProgressPercentage / 10) <> Lastppp Then

            Lastppp = Math.Floor(e.ProgressPercentage / 10)
            Write_ProcessInfo()

        End If

        ' Stage 1 is recorded as soon as progress reads 100%, before DownloadFileCompleted has
        ' reported success or failure.
        If e.ProgressPercentage = 100 Then

            Launch.Tray.Icon = My.Resources.NorriVan_Logo_ico
            Launch.IsDownloading1 = False
            Launch.IsDownloading2 = False
            Write_ProcessLogCode(1)

        End If

    End Sub

    ''' <summary>
    ''' Handles only failures of the station download; a successful completion needs nothing here,
    ''' as the progress handler has already recorded stage 1.
    ''' </summary>
    Private Sub Downloader_DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs) Handles Downloader.DownloadFileCompleted

        If Not IsNothing(e.Error) Then

            ' The check timer is paused while a message is open, so that FileControl does not
            ' start waiting inside it for the busy flags cleared below.
            t.Enabled = False

            ' Without any progress the failure happened before data arrived, so its HTTP status
            ' decides: a 404 or a failure without HTTP response (status 0) only updates the tray
            ' and lets the retry run quietly, any other status shows the exception.
            If DL_Processed = False Then

                Select Case GetHttpStatusCode(e.Error)

                    Case 404

                        Launch.Tray.Text = "Server page not found (404)..."

                    Case 0

                        Launch.Tray.Text = "Waiting for internet access to be granted..."

                    Case Else

                        ' If(InnerException, Error) shows the inner exception when one is set,
                        ' else the error itself.
                        MsgBox(If(e.Error.InnerException, e.Error).ToString, 16, "VELRELIN-Relay Error")

                End Select

            Else

                MsgBox(If(e.Error.InnerException, e.Error).ToString, 16, "VELRELIN-Relay Error")

            End If

            ' Makes FileControl wait and restart the download on its next tick, with both
            ' downloads free to start again.
            DL_Blocked = True
            Launch.IsDownloading1 = False
            Launch.IsDownloading2 = False
            t.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Returns the status of a WebException that carries an HttpWebResponse; for any other error,
    ''' such as a connection failure without response, Nothing converts to status 0, which the
    ''' completion handler treats as missing internet access.
    ''' </summary>
    Private Function GetHttpStatusCode(ByVal err As Exception) As HttpStatusCode

        If TypeOf err Is WebException Then

            Dim wexErr As WebException = DirectCast(err, WebException)

            If TypeOf wexErr.Response Is HttpWebResponse Then

                Dim httpResponse As HttpWebResponse = DirectCast(wexErr.Response, HttpWebResponse)

                Return httpResponse.StatusCode

            End If

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Detects a file held by another process by opening it for read/write with FileShare.None:
    ''' while the browser is still writing a download the open throws and the result is True. A
    ''' missing file counts as not in use.
    ''' </summary>
    Function FileInUse(ByVal sFile As String) As Boolean

        FileInUse = False

        If File.Exists(sFile) Then

            Try
                Dim f As New FileStream(sFile, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                f.Close()
            Catch
                FileInUse = True
            End Try

        End If

    End Function

    ''' <summary>
    ''' Called by fc's ticks and directly from DownloadControl and FileControl: moves each dump from
    ''' the download folder into SchemaLocation once it exists there and is unlocked, records stage
    ''' 1 when both archives are in place, and otherwise makes sure fc is running.
    ''' </summary>
    Public Sub BrowserDownloadControl()

        If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json.gz") = False Then

            If File.Exists(Launch.DownloadFolder & "\galaxy_stations.json.gz") = True Then

                If FileInUse(Launch.DownloadFolder & "\galaxy_stations.json.gz") = False Then

                    ' fc is stopped before the move so that no tick starts a second move of the
                    ' same file meanwhile; it is started again at the end if something is still
                    ' missing.
                    fc.Stop()

                    Try
                        File.Move(Launch.DownloadFolder & "\galaxy_stations.json.gz", Launch.SchemaLocation & "\galaxy_stations.json.gz")
                        ' Each moved file adds 5 tenths to the reported progress, so the two files
                        ' together add 10.
                        Lastppp = Lastppp + 5
                        Write_ProcessInfo()

                    Catch ex As Exception

                        MsgBox("Station file could not be copied from " & Launch.DownloadFolder & " to " & Launch.SchemaLocation, 16, "VELRELIN-RELAY ERROR")

                    End Try

                End If

            End If

        End If

        If File.Exists(Launch.SchemaLocation & "\systemsPopulated.json.gz") = False Then

            If File.Exists(Launch.DownloadFolder & "\systemsPopulated.json.gz") = True Then

                If FileInUse(Launch.DownloadFolder & "\systemsPopulated.json.gz") = False Then

                    fc.Stop()

                    Try
                        File.Move(Launch.DownloadFolder & "\systemsPopulated.json.gz", Launch.SchemaLocation & "\systemsPopulated.json.gz")
                        Lastppp = Lastppp + 5
                        Write_ProcessInfo()

                    Catch ex As Exception

                        MsgBox("System file could not be copied from " & Launch.DownloadFolder & " to " & Launch.SchemaLocation, 16, "VELRELIN-RELAY ERROR")


                    End Try

                End If

            End If

        End If

        ' Stage 1 is written only once both archives are in SchemaLocation; a failed move leaves
        ' its file in the download folder for the next tick.
        If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json.gz") = True And File.Exists(Launch.SchemaLocation & "\systemsPopulated.json.gz") = True Then

            fc.Stop()
            Write_ProcessLogCode(1)
            Exit Sub

        End If

        If fc.Enabled = False Then

            fc.Start()

        End If

    End Sub

    ''' <summary>
    ''' Runs on a tick of t: waits, pumping messages, for the downloads to end, retries after a
    ''' blocked download, or on the browser path waits for both archives; then decompresses both
    ''' dumps if stage 2 is not reached yet, prepares the output folder and hands on to
    ''' Create_Relay_Data_Files, which ends the process when done.
    ''' </summary>
    Public Sub FileControl()

        t.Stop() ' Timer für die Downloadkontrolle anhalten

        If DownloadServerNames.Item(Launch.SelectedServerID) <> "Download by Browser" Then

            ' Keeps the UI responsive while the station download finishes, since its progress
            ' handler clears the flag (as does a failed download), and while the systems download,
            ' which has no handler, is still running.
            While Launch.IsDownloading1 = True Or (Downloader2 IsNot Nothing AndAlso Downloader2.IsBusy)

                Application.DoEvents()

            End While

            If DL_Blocked = True Then     ' If the download was blocked by internet blackout, wait for 5 seconds and then try again.

                ' The five-second pause blocks the UI thread; DownloadControl then arms t again,
                ' and its next tick runs FileControl anew.
                Threading.Thread.Sleep(5000)
                DownloadControl()
                Exit Sub

            End If

        Else    ' If the download is prepared by the browser, wait until the dump file is downloaded before continuing.

            ' The loop ends only when both archives are in SchemaLocation; it has no timeout.
            While File.Exists(Launch.SchemaLocation & "\galaxy_stations.json.gz") = False Or File.Exists(Launch.SchemaLocation & "\systemsPopulated.json.gz") = False

                Application.DoEvents()
                ' Mono raises no timer tick inside DoEvents, so the pick-up of fc runs here as well.
                BrowserDownloadControl()

            End While

        End If

        ' IsProcessing stays True until Create_Relay_Data_Files returns or a decompress failure
        ' sends the flow back to DownloadControl.
        Launch.IsProcessing = True
        Launch.Reprocess = False
        Launch.ProcessInfo = "DECOMPRESSING"
        LastActivity = "DECOMPRESSING DATA DUMPS"
        ' -1 marks a phase without a percentage; Write_ProcessInfo passes it through, since
        ' Min(-1, 10) is -1.
        Lastppp = -1
        Write_ProcessInfo()


        ' A run resumed from process.log at stage 2 or higher skips decompression and folder
        ' cleanup and goes straight to extraction.
        If ProcessLogCode < 2 Then

            ' The archive checks matter on resume: a successful decompression deletes its archive,
            ' so a run that stopped after that but before stage 2 finds no archive and keeps the
            ' .json already written.
            If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json.gz") Then

                Decompress_dump()

                If Err_DecompressFileSpansh = True Then

                    ' The stage is reset only in memory, so DownloadControl, which starts work
                    ' only at stage 0, begins a fresh download; process.log keeps its value until
                    ' the next Write_ProcessLogCode.
                    ProcessLogCode = 0
                    DownloadControl()
                    Launch.IsProcessing = False
                    Exit Sub

                End If

            End If

            If File.Exists(Launch.SchemaLocation & "\systemsPopulated.json.gz") Then

                Decompress_dump2()

                If Err_DecompressFileEDSM = True Then

                    ProcessLogCode = 0
                    DownloadControl()
                    Launch.IsProcessing = False
                    Exit Sub

                End If

            End If

            ' The output files must be emptied before any extraction because every Write_ routine
            ' appends to them.
            Prepare_Relay_Data_Folder()
            Write_ProcessLogCode(2)

        End If

        Create_Relay_Data_Files()
        Launch.IsProcessing = False

    End Sub

    ''' <summary>
    ''' Gunzips galaxy_stations.json.gz into galaxy_stations.json; FileControl reads
    ''' Err_DecompressFileSpansh afterwards to decide whether to start over with a new download.
    ''' </summary>
    Public Sub Decompress_dump()

        Launch.Tray.Text = "Decompressing data files..."
        Launch.Tray.Icon = My.Resources.NorriVan_working_ico

        Err_DecompressFileSpansh = False

        If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json") Then File.Delete(Launch.SchemaLocation & "\galaxy_stations.json") ' Ensure that the destination file does not exist yet (may have been created during a previous aborted update)

        Try

            Using originalFileStream As FileStream = New FileStream(Launch.SchemaLocation & "\galaxy_stations.json.gz", FileMode.Open)
                Using decompressionStream As GZipStream = New GZipStream(originalFileStream, CompressionMode.Decompress)
                    Using destinationFileStream As FileStream = New FileStream(Launch.SchemaLocation & "\galaxy_stations.json", FileMode.Create)
                        decompressionStream.CopyTo(destinationFileStream)
                    End Using
                End Using
            End Using

        Catch ex As Exception

            Err_DecompressFileSpansh = True

            If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json.gz") Then File.Delete(Launch.SchemaLocation & "\galaxy_stations.json.gz") ' If the decompression fails, because the archive file is corrupted, the file will be deleted to force a new download on the next decompression cycle.
            If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json") Then File.Delete(Launch.SchemaLocation & "\galaxy_stations.json") ' In case a partial file exists, it will be deleted to avoid inconsistencies.

            Exit Sub

        End Try

        ' Remove the archive file after successful decompression
        If File.Exists(Launch.SchemaLocation & "\galaxy_stations.json.gz") Then File.Delete(Launch.SchemaLocation & "\galaxy_stations.json.gz")

    End Sub

    ''' <summary>
    ''' Gunzips the systems archive the same way and then checks that the last line of the output is
    ''' "]", the close of the JSON array, which a cut-off file lacks. A first failed check
    ''' decompresses the same archive again; a second one deletes the archive, downloads it anew,
    ''' waits for that and starts over with errorlevel back at 0.
    ''' </summary>
    Public Sub Decompress_dump2()

        If File.Exists(Launch.SchemaLocation & "\systemsPopulated.json") Then File.Delete(Launch.SchemaLocation & "\systemsPopulated.json") ' Ensure that the destination file does not exist yet (may have been created during a previous aborated update)
        Err_DecompressFileEDSM = False

        Try

            Using originalFileStream As FileStream = New FileStream(Launch.SchemaLocation & "\systemsPopulated.json.gz", FileMode.Open)
                Using decompressionStream As GZipStream = New GZipStream(originalFileStream, CompressionMode.Decompress)
                    Using destinationFileStream As FileStream = New FileStream(Launch.SchemaLocation & "\systemsPopulated.json", FileMode.Create)
                        decompressionStream.CopyTo(destinationFileStream)
                    End Using
                End Using
            End Using

        Catch ex As Exception

            Err_DecompressFileEDSM = True

            If File.Exists(Launch.SchemaLocation & "\systemsPopulated.json.gz") Then File.Delete(Launch.SchemaLocation & "\systemsPopulated.json.gz") ' If the decompression fails, because the archive file is corrupted, the file will be deleted to force a new download on the next decompression cycle.
            If File.Exists(Launch.SchemaLocation & "\systemsPopulated.json") Then File.Delete(Launch.SchemaLocation & "\systemsPopulated.json") ' In case a partial file exists, it will be deleted to avoid inconsistencies.

            Exit Sub

        End Try

        Launch.Tray.Text = "Checking star system data file..."
        Launch.Tray.Icon = My.Resources.NorriVan_working_ico
        Application.DoEvents()

        ' These counters are reset here for the systems stage; Create_Relay_Data_Files resets them
        ' again before it starts.
        Launch.AzProcessed = 0
        TotalTimeMS = 0
        ProcStrings.Clear()

        ' File.ReadLines streams the file, so Last reads through all lines without holding them in
        ' memory at once.
        If File.ReadLines(Launch.SchemaLocation & "\systemsPopulated.json").Last <> "]" Then

            ' errorlevel 0 means no retry yet: one more decompression of the same archive is tried
            ' before the archive is treated as corrupt.
            If errorlevel = 0 Then

                errorlevel = errorlevel + 1
                Decompress_dump2()
                Exit Sub

            Else

                Try

                    File.Delete(Launch.SchemaLocation & "\systemsPopulated.json.gz") ' If the decompressed star system file is invalid after repeated decompression, the compressed file is considered corrupt and an extraction and new download of the compressed file must be initiated.

                Catch ex As Exception
                End Try

                ' The new download runs through Downloader2, which the loop below polls until it
                ' is no longer busy.
                DownloadEDSMStart()

                ' Only the station download's progress handler clears IsDownloading2, so the wait
                ' follows the systems download itself.
                While Downloader2.IsBusy

                    Application.DoEvents()

                End While

                ' IsDownloading2 is cleared by hand here so that a later DownloadEDSMStart is not
                ' refused.
                Launch.IsDownloading2 = False
                errorlevel = 0
                Decompress_dump2()
                Exit Sub

            End If

        End If

        If File.Exists(Launch.SchemaLocation & "\systemsPopulated.json.gz") Then File.Delete(Launch.SchemaLocation & "\systemsPopulated.json.gz") ' Deletes the archive file after successful decompression

    End Sub

    ''' <summary>
    ''' Counts the lines of the station dump (False) or the systems dump (True) into AzData by
    ''' reading the file once to its end; a file of 1002 lines gives 1002.
    ''' </summary>
    Public Sub Count_Lines(SecondFile As Boolean)
        ' Hilfsfunktion um die Anzahl der Zeilen in einer Datei zu bestimmen

        AzData = 0

        If SecondFile = False Then

            Using sr As StreamReader = New StreamReader(Launch.SchemaLocation & "\galaxy_stations.json")

                Do While sr.EndOfStream = False

                    sr.ReadLine()
                    AzData = AzData + 1

                Loop

            End Using

        Else

            Using sr As StreamReader = New StreamReader(Launch.SchemaLocation & "\systemsPopulated.json")

                Do While sr.EndOfStream = False

                    sr.ReadLine()
                    AzData = AzData + 1

                Loop

            End Using

        End If

    End Sub

    ''' <summary>
    ''' Deletes the output files before an extraction, because the Write_ routines open them in
    ''' append mode and old content would otherwise stay. Under ForceNewExtraction Systems.jsonl and
    ''' Factions.csv are kept, matching Create_Relay_Data_Files, which then skips the systems stage.
    ''' Delete errors are swallowed, so a locked file keeps its content.
    ''' </summary>
    Public Sub Prepare_Relay_Data_Folder()

        If Launch.ForceNewExtraction = False Then

            If File.Exists(Launch.SchemaLocation & "\Systems.jsonl") Then

                Try
                    File.Delete(Launch.SchemaLocation & "\Systems.jsonl") ' Dump file is deleted before the update so that no prior defective content exists in the file. The file is completely overwritten with each update run.
                Catch ex As Exception

                End Try

            End If

            If File.Exists(Launch.SchemaLocation & "\Factions.csv") Then

                Try
                    File.Delete(Launch.SchemaLocation & "\Factions.csv") ' Dump file is deleted before the update so that no prior defective content exists in the file. The file is completely overwritten with each update run.
                Catch ex As Exception

                End Try

            End If

        End If

        If File.Exists(Launch.SchemaLocation & "\Prices.csv") Then

            Try
                File.Delete(Launch.SchemaLocation & "\Prices.csv") ' Dump file is deleted before the update so that no prior defective content exists in the file. The file is completely overwritten with each update run.
            Catch ex As Exception

            End Try

        End If

        If File.Exists(Launch.SchemaLocation & "\Stations.jsonl") Then

            Try
                File.Delete(Launch.SchemaLocation & "\Stations.jsonl") ' Dump file is deleted before the update so that no prior defective content exists in the file. The file is completely overwritten with each update run.
            Catch ex As Exception

            End Try

        End If

        If File.Exists(Launch.SchemaLocation & "\MiningSites.csv") Then

            Try
                File.Delete(Launch.SchemaLocation & "\MiningSites.csv") ' Dump file is deleted before the update so that no prior defective content exists in the file. The file is completely overwritten with each update run.
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Runs the two extraction stages and finishes the process: stage 3 reads systemsPopulated.json
    ''' in batches of UsedCPUCores lines for PP_Systems, stage 4 reads galaxy_stations.json in such
    ''' batches for PP_Start, and each stage writes its per-core lists when its file is done. It
    ''' ends with Environment.Exit, so nothing after a call to it runs.
    ''' </summary>
    Public Sub Create_Relay_Data_Files()

        Dim Stopwatch As New Stopwatch

        ' Waits without limit until every Launch.Ready_DB flag this extraction needs is True.
        Do While Launch.Ready_DBAllegiance = False Or Launch.Ready_DBCategory = False Or Launch.Ready_DBEconomy = False Or Launch.Ready_DBEDSM = False Or Launch.Ready_DBGoods = False Or
            Launch.Ready_DBMarketTypes = False Or Launch.Ready_DBOutfittingTypes = False Or Launch.Ready_DBPowers = False Or Launch.Ready_DBRares = False Or Launch.Ready_DBShipTypes = False Or Launch.Ready_DBStarTypes = False

            Launch.Tray.Text = "Waiting for the database to be fully loaded..."
            Application.DoEvents()

        Loop

        ' Limited extraction needs the markets and stars tables as well, since StarIndex is built
        ' from them.
        If Launch.LimitedExtraction = True Then

            Do While Launch.Ready_DBRMarkets = False Or Launch.Ready_DBStars = False

                Application.DoEvents()

            Loop

        End If

        ' First processing step
        Launch.ProcessInfo = "PREPROCESSING"
        LastActivity = UCase("Checking star system data file")
        Write_ProcessInfo()

        ' Stage 3 runs only if the systems stage is not done yet and ForceNewExtraction is off;
        ' with ForceNewExtraction the kept Systems.jsonl and Factions.csv stand.
        If ProcessLogCode < 3 And Launch.ForceNewExtraction = False Then

            Launch.Tray.Text = "Checking star system data file..."
            Launch.Tray.Icon = My.Resources.NorriVan_working_ico
            Application.DoEvents()

            Launch.AzProcessed = 0
            TotalTimeMS = 0
            ProcStrings.Clear()
            ' The systems blocks read each system's power from PowerStr ("id64:power"), which the
            ' station step fills only after them: filled first here, from the station dump's
            ' controllingPower.
            PowerStr.Clear()
            For Each PowerLine In File.ReadLines(Launch.SchemaLocation & "\galaxy_stations.json")
                ' The pattern needs the line to start with {"id64": and takes its digits and the
                ' first later "controllingPower" string;
                ' {"id64":42,"name":"A",..."controllingPower":"B"} adds "42:B", and lines without
                ' that field add nothing.
                Dim PowerMatch = Text.RegularExpressions.Regex.Match(PowerLine, "^\{""id64"":(\d+),.*?""controllingPower"":""([^""]+)""")
                If PowerMatch.Success Then PowerStr.Add(PowerMatch.Groups(1).Value & ":" & PowerMatch.Groups(2).Value)
            Next
            Count_Lines(True)
            Launch.Tray.Text = "Processing system data file..."
            Launch.Tray.Icon = My.Resources.NorriVan_working_ico

            ' Eval_Cores sets UsedCPUCores, which is both the batch size and the number of
            ' per-core lists, so it must run before the arrays below are sized.
            Launch.Eval_Cores()

            ' ReDim to UsedCPUCores gives UsedCPUCores + 1 flags, indices 0 to UsedCPUCores.
            ReDim PP_Systems_BlockReady(Launch.UsedCPUCores)

            For i = 0 To Launch.UsedCPUCores - 1

                SystemArr(i) = New List(Of String)
                FactionArr(i) = New List(Of String)

            Next

            Lastppp = 0
            LastActivity = UCase("EXTRACTING STAR SYSTEM AND FACTION DATA")
            Write_ProcessInfo()

            Dim row As String
            Dim ssr As StreamReader

            Try

                ssr = New StreamReader(Launch.SchemaLocation & "\systemsPopulated.json")

                Do While ssr.EndOfStream = False

                    Stopwatch.Restart()

                    ' Each batch takes UsedCPUCores lines; once the file is exhausted ReadLine
                    ' returns Nothing for the missing ones, so the batch always has UsedCPUCores
                    ' entries.
                    For i = 1 To Launch.UsedCPUCores

                        ProcStrings.Add(ssr.ReadLine)

                    Next

                    PP_Systems() ' Parallel Processing

                    ProcStrings.Clear()
                    Stopwatch.Stop()
                    ' AzProcessed grows by a whole batch, so after the last batch it can exceed
                    ' AzData: 1002 lines on 4 cores end at 1004.
                    Launch.AzProcessed = Launch.AzProcessed + Launch.UsedCPUCores

                    If Launch.ErrorCount > 0 Then

                        ' The percentage is CInt(AzProcessed / AzData * 100), so on the last batch
                        ' it can pass 100.
                        row = "Processing system file: " & CInt((Launch.AzProcessed / AzData) * 100) & "%" & vbCrLf &
                                         "Estimated Time: " & Get_EstimatedTime(AzData, Stopwatch.ElapsedMilliseconds, 2).ToString("h\:mm\:ss") & vbCrLf &
                                        "Skipped: " & Launch.ErrorCount

                    Else

                        row = "Processing system file: " & CInt((Launch.AzProcessed / AzData) * 100) & "%" & vbCrLf &
                                         "Estimated Time: " & Get_EstimatedTime(AzData, Stopwatch.ElapsedMilliseconds, 2).ToString("h\:mm\:ss")

                    End If

                    ' The tray text must stay within 63 characters, so it is shortened in steps:
                    ' spaces after colons go first, then "system file" becomes "systems", and only
                    ' then is it cut at 63.
                    If Len(row) > 63 Then

                        row = Replace(row, ": ", ":")

                        If Len(row) > 63 Then

                            row = Replace(row, "system file", "systems")

                        End If

                        If Len(row) > 63 Then

                            row = Left(row, 63)

                        End If

                    End If

                    Launch.Tray.Text = row

                    ' With AzData 1002, AzProcessed 400 gives Floor(3.99) = 3 and 404 gives
                    ' Floor(4.03) = 4, so Relay.activity is rewritten once per tenth.
                    If Math.Floor((Launch.AzProcessed / AzData) * 10) <> Lastppp Then

                        Lastppp = Math.Floor((Launch.AzProcessed / AzData) * 10)
                        Write_ProcessInfo()

                    End If

                    Application.DoEvents()

                Loop

                ssr.Close()

            Catch ex As Exception

                ' Any read or block failure shows the exception and ends the process at once.
                MsgBox(ex.ToString(), vbOKOnly, "Error")
                Application.DoEvents()
                Launch.Tray.Visible = False
                Environment.Exit(-1)

            End Try

            ' Skipped entries are counted per stage, so the count is reset before the station
            ' stage.
            Launch.ErrorCount = 0
            Lastppp = -1
            LastActivity = UCase("WRITING EXTRACTED STAR SYSTEM AND FACTION DATA")
            Write_ProcessInfo()
            ' Stage 3 is recorded only after both files have been written.
            Write_SystemString()
            Write_FactionString()
            Write_ProcessLogCode(3)
            Launch.AzProcessed = 0
            ' Average milliseconds per line for this stage; TotalTimeMS 12000 over AzData 6000
            ' gives 2, which later runs use in place of the running average.
            TotalAvgEDSM = Math.Round(TotalTimeMS / AzData)
            Launch.Save_AppConfig()

        End If

        ' Ende 1. Bearbeitungsschritt

        ' 2. Bearbeitungsschritt
        If ProcessLogCode < 4 Then

            Launch.Tray.Text = "Checking station data file..."
            Launch.Tray.Icon = My.Resources.NorriVan_working_ico
            Application.DoEvents()
            Lastppp = -1
            LastActivity = UCase("Checking station data file")
            Write_ProcessInfo()
            ' AzData now holds the station file's line count for this stage's percentages;
            ' PowerStr is emptied below for the station stage.
            Count_Lines(False)
            GetLastPosition()

            Launch.Tray.Text = "Processing station data file..."
            Launch.Tray.Icon = My.Resources.NorriVan_working_ico
            Application.DoEvents()
            Launch.AzProcessed = 0
            TotalTimeMS = 0
            ProcStrings.Clear()
            PowerStr.Clear()

            ' Eval_Cores runs again, so the station stage may use a different core count from the
            ' systems stage; its lists and flags are rebuilt to match.
            Launch.Eval_Cores()

            ReDim PP_Prices_BlockReady(Launch.UsedCPUCores)
            ReDim PP_Stations_BlockReady(Launch.UsedCPUCores)

            For i = 0 To Launch.UsedCPUCores - 1

                StationArr(i) = New List(Of String)
                PriceArr(i) = New List(Of String)
                MiningSiteArr(i) = New List(Of String)

            Next

            Lastppp = 0
            LastActivity = UCase("EXTRACTING STATION AND COMMODITY DATA")
            Write_ProcessInfo()

            Dim row, newline As String

            Try

                Using sr As StreamReader = New StreamReader(Launch.SchemaLocation & "\galaxy_stations.json")

                    Do While sr.EndOfStream = False

                        Stopwatch.Restart()
                        ProcStrings.Clear()

                        For i = 1 To Launch.UsedCPUCores

                            ' With LimitedExtraction each slot of the batch takes the next line
                            ' whose system address is in StarIndex; lines passed over still count
                            ' toward AzProcessed, so the percentage stays based on the whole file.
                            If Launch.LimitedExtraction = True Then

                                Dim Flag As Boolean = False
                                Dim pre, post As Integer, StarSystem As String

                                ' StarIndex is built on first use and then kept for the rest of
                                ' the stage.
                                If StarIndex.Count = 0 Then

                                    Set_StarIndex()

                                End If

                                Do Until Flag = True Or sr.EndOfStream = True

                                    newline = sr.ReadLine()
                                    ' The address is the text between the first ':' and the first
                                    ' ','; for {"id64":123,"name":... InStr finds ':' at 8, so pre
                                    ' is 9, post is 12 and Mid(newline, 9, 3) is "123".
                                    pre = InStr(newline, ":") + 1

                                    If pre > 1 Then ' To avoid the last line '[' erroneously being recognized as a starting point

                                        post = InStr(newline, ",")
                                        StarSystem = Mid(newline, pre, post - pre)

                                        If StarIndex.Contains(StarSystem) = True Then

                                            ProcStrings.Add(newline)
                                            Flag = True

                                        Else

                                            Launch.AzProcessed = Launch.AzProcessed + 1

                                        End If

                                    End If

                                Loop

                                ' Once the file has ended, each remaining slot of the batch gets
                                ' an empty string, as the Do loop no longer runs for them.
                                If sr.EndOfStream = True Then ProcStrings.Add("") 'Adding empty string so that processing is not canceled due to insufficient block size

                            Else

                                ' Without limitation each slot takes the next line, Nothing once
                                ' the file is exhausted.
                                newline = sr.ReadLine()
                                ProcStrings.Add(newline)

                            End If

                        Next

                        ' PP_Start runs the station and price routines on this batch and returns
                        ' when both are ready.
                        PP_Start() ' Aufruf Parallel Processing

                        Stopwatch.Stop()
                        ' As in stage 3, whole batches are added, so the count can pass AzData at
                        ' the end.
                        Launch.AzProcessed = Launch.AzProcessed + Launch.UsedCPUCores

                        If Launch.ErrorCount > 0 Then

                            row = "Processing station file: " & CInt((Launch.AzProcessed / AzData) * 100) & "%" & vbCrLf &
                                    "Estimated Time: " & Get_EstimatedTime(AzData, Stopwatch.ElapsedMilliseconds, 1).ToString("h\:mm\:ss") & vbCrLf &
                                    "Skipped: " & Launch.ErrorCount

                        Else

                            row = "Processing station file: " & CInt((Launch.AzProcessed / AzData) * 100) & "%" & vbCrLf &
                                    "Estimated Time: " & Get_EstimatedTime(AzData, Stopwatch.ElapsedMilliseconds, 1).ToString("h\:mm\:ss")

                        End If

                        If Len(row) > 63 Then

                            row = Replace(row, ": ", ":")

                            If Len(row) > 63 Then

                                row = Replace(row, "station file", "stations")

                            End If

                            If Len(row) > 63 Then

                                row = Left(row, 63)

                            End If

                        End If

                        Launch.Tray.Text = row

                        If Math.Floor((Launch.AzProcessed / AzData) * 10) <> Lastppp Then

                            Lastppp = Math.Floor((Launch.AzProcessed / AzData) * 10)
                            Write_ProcessInfo()

                        End If

                        Application.DoEvents()

                    Loop

                    sr.Close()

                End Using

            Catch ex As Exception

                MsgBox(ex.ToString(), vbOKOnly, "Error")
                Application.DoEvents()
                Launch.Tray.Visible = False
                Environment.Exit(-1)

            End Try

            ' StationStr and PriceStr are released and a collection is forced so their memory can
            ' be reclaimed before the per-core lists are written.
            StationStr = Nothing
            PriceStr = Nothing
            GC.Collect()
            Lastppp = -1

            If ExtractMiningSites = True Then
                LastActivity = UCase("WRITING EXTRACTED STATION, COMMODITY DATA AND MINING SITES")
            Else
                LastActivity = UCase("WRITING EXTRACTED STATION AND COMMODITY DATA")
            End If

            Write_ProcessInfo()
            ' Prices, stations and mining sites are written in this order before stage 4 is
            ' recorded; Write_MiningSitesString writes its header even when no mining sites were
            ' collected.
            Write_PriceString()
            Write_StationString()
            Write_MiningSitesString()
            Write_ProcessLogCode(4)
            ' The same per-line average as in stage 3, stored as TotalAvgSpansh.
            TotalAvgSpansh = Math.Round(TotalTimeMS / AzData)
            Launch.Save_AppConfig()

        End If

        ' Ende 2. Bearbeitungsschritt

        Launch.Tray.Text = "Processing of data files completed"
        Launch.Tray.Icon = My.Resources.NorriVan_Logo_ico
        ' Timestamp.velrelin receives the completion time.
        Write_Timestamp()

        If Launch.NotifyMe = True And Launch.ForceNewExtraction = False Then

            My.Computer.Audio.Play(My.Resources.Notify, AudioPlayMode.Background)
            Application.DoEvents()

        End If

        Launch.ProcessInfo = "COMPLETED"
        LastActivity = UCase("PREPROCESSING COMPLETED")
        Lastppp = -1
        Write_ProcessInfo()
        ' Without process.log, Read_ProcessLogCode leaves ProcessLogCode at its initial 0, so the
        ' next run starts from the beginning.
        File.Delete(Launch.SchemaLocation & "\process.log")

        ' The companion program is started from VELRELIN_Path only when AutostartVELRELIN is set.
        If Launch.AutostartVELRELIN = True Then Process.Start(IO.Path.Combine(Launch.VELRELIN_Path, "Trade Computer Extension Mk.II.exe"))

        ' The five-second pause keeps the tray icon and its completion text visible before the
        ' icon is hidden and the process exits.
        Threading.Thread.Sleep(5000)
        Launch.Tray.Visible = False

        Environment.Exit(-1)

    End Sub

    ''' <summary>
    ''' Processes one batch of ProcStrings: starts PP_Stations and PP_Prices through delegate
    ''' BeginInvoke on thread-pool threads, pumps messages until both Ready flags are True, then
    ''' shows one message if Launch.ErrorOccured was set during the batch and clears it so later
    ''' batches report afresh.
    ''' </summary>
    Public Sub PP_Start()

        ' The flags are cleared before the routines start; otherwise the wait below would see the
        ' previous batch's True values and return at once.
        PP_Prices_Ready = False
        PP_Stations_Ready = False

        ' Aufruf der Prozedur als Task auf anderen Threads
        Dim action1 As New Action(AddressOf PP_Stations)
        Dim async1 = action1.BeginInvoke(Nothing, Nothing)

        Dim action2 As New Action(AddressOf PP_Prices)
        Dim async2 = action2.BeginInvoke(Nothing, Nothing)


        While Not (PP_Prices_Ready And PP_Stations_Ready)            'Warte bis Prozesse beendet sind.

            Application.DoEvents()

        End While

        If Launch.ErrorOccured = True Then

            MsgBox("VELRELIN-Relay detected an error while processing the station data file. The error was recorded in a log file. The erroneous entries were skipped for safety reasons." & vbCrLf &
                   "The log file should be sent to the developer so that the error can be fixed. Create a report in the VELRELIN launcher using the 'Report A Bug' button." & vbCrLf &
                   "You will then be asked to attach the ErrorReportFiles.7z file to the bug report.", 16, "VELRELIN-RELAY Error detected")
            Launch.ErrorOccured = False

        End If

    End Sub

    ''' <summary>
    ''' Appends every core's price lines to Prices.csv, core 0 first; a write error is shown and the
    ''' method returns, leaving what was already written.
    ''' </summary>
    Public Sub Write_PriceString()

        Dim row As String
        Dim outfile As String = "Prices.csv"

        Try

            Using f As New StreamWriter(Launch.SchemaLocation & "\" & outfile, True)

                For i = 0 To Launch.UsedCPUCores - 1

                    For Each row In PriceArr(i)

                        f.WriteLine(row)

                    Next

                Next

            End Using

        Catch ex As Exception

            MsgBox(ex.ToString(), vbOKOnly, "Error")
            Application.DoEvents()

        End Try

    End Sub

    ''' <summary>
    ''' Appends every core's station lines to Stations.jsonl in the same way as Write_PriceString.
    ''' </summary>
    Public Sub Write_StationString()

        Dim row As String
        Dim outfile As String = "Stations.jsonl"

        Try

            Using f As New StreamWriter(Launch.SchemaLocation & "\" & outfile, True)

                For i = 0 To Launch.UsedCPUCores - 1

                    For Each row In StationArr(i)

                        f.WriteLine(row)

                    Next

                Next

            End Using

        Catch ex As Exception

            MsgBox(ex.ToString(), vbOKOnly, "Error")
            Application.DoEvents()

        End Try

    End Sub

    ''' <summary>
    ''' Appends a header line and then all mining-site lines; the header appears once in the file
    ''' because Prepare_Relay_Data_Folder deletes the file before each extraction.
    ''' </summary>
    Public Sub Write_MiningSitesString()

        Dim row As String
        Dim outfile As String = "MiningSites.csv"

        Try

            Using f As New StreamWriter(Launch.SchemaLocation & "\" & outfile, True)

                f.WriteLine("StarSystem;Body;Distance;ReserveLevel;ResourceID;Timestamp")

                For i = 0 To Launch.UsedCPUCores - 1

                    For Each row In MiningSiteArr(i)

                        f.WriteLine(row)

                    Next

                Next

            End Using

        Catch ex As Exception

            MsgBox(ex.ToString(), vbOKOnly, "Error")
            Application.DoEvents()

        End Try

    End Sub

    ''' <summary>
    ''' Appends the per-core systems lists to Systems.jsonl; it is called only when stage 3 actually
    ''' runs.
    ''' </summary>
    Public Sub Write_SystemString()

        Dim row As String
        Dim outfile As String = "Systems.jsonl"

        Try

            Using f As New StreamWriter(Launch.SchemaLocation & "\" & outfile, True)

                For i = 0 To Launch.UsedCPUCores - 1

                    For Each row In SystemArr(i)

                        f.WriteLine(row)

                    Next

                Next

            End Using

        Catch ex As Exception

            MsgBox(ex.ToString(), vbOKOnly, "Error")
            Application.DoEvents()

        End Try

    End Sub

    Public Sub Write_FactionString()

        Dim row As String
        Dim outfile As String = "Factions.csv"

        Try

            Using f As New StreamWriter(Launch.SchemaLocation & "\" & outfile, True)

                For i = 0 To Launch.UsedCPUCores - 1

                    For Each row In FactionArr(i)

                        f.WriteLine(row)

                    Next

                Next

            End Using

        Catch ex As Exception

            MsgBox(ex.ToString(), vbOKOnly, "Error")
            Application.DoEvents()

        End Try

    End Sub

    ''' <summary>
    ''' Overwrites Timestamp.velrelin with the current UTC time as an OLE Automation date, a Double
    ''' counting days with the time of day as its fraction, so noon adds 0.5.
    ''' </summary>
    Public Sub Write_Timestamp()

        Try

            Using f = New StreamWriter(Launch.SchemaLocation & "\Timestamp.velrelin", False)

                f.WriteLine(Date.UtcNow.ToOADate())

            End Using

        Catch ex As Exception

            MsgBox(ex.ToString(), vbOKOnly, "Error")
            Application.DoEvents()

        End Try

    End Sub

    ''' <summary>
    ''' Rewrites Relay.activity with three lines: ProcessInfo, LastActivity and progress in tenths
    ''' capped at 10. Errors are ignored, so status reporting never stops processing.
    ''' </summary>
    Public Sub Write_ProcessInfo()

        Try

            Using f = New StreamWriter(Launch.SchemaLocation & "\Relay.activity", False)

                f.WriteLine(Launch.ProcessInfo)
                f.WriteLine(LastActivity)
                f.WriteLine(Math.Min(Lastppp, 10)) ' tenths done; the last batch of a small file steps past its end

            End Using

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Loads the stage from the first line of process.log, converted implicitly to Integer; if the
    ''' file is missing or unreadable, ProcessLogCode keeps its value.
    ''' </summary>
    Public Sub Read_ProcessLogCode()

        If File.Exists(Launch.SchemaLocation & "\process.log") Then

            Try

                Using f As StreamReader = New StreamReader(Launch.SchemaLocation & "\process.log", False)

                    ProcessLogCode = f.ReadLine

                End Using

            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Sets the stage in memory first and then in process.log, so later steps of this run see it
    ''' even if the file write fails.
    ''' </summary>
    Public Sub Write_ProcessLogCode(id As Integer)

        ProcessLogCode = id

        Try

            Using f = New StreamWriter(Launch.SchemaLocation & "\process.log", False)

                f.WriteLine(id)

            End Using

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds PriceStr so that PriceStr(i - 1) holds the Prices.csv line of market row i: column 38
    ''' of each row is the key, matched against the text before the first ':' of each line. A key
    ''' present twice in the table only fills its first position, and a later line with the same key
    ''' replaces an earlier one.
    ''' </summary>
    Public Sub Create_REF_Prices()

        Dim MarketNames As New List(Of String)
        Dim Irange As Integer = 0

        ' ReDim to AzDBRegMarkets leaves one spare slot, since only indices 0 to AzDBRegMarkets -
        ' 1 are filled.
        ReDim PriceStr(Launch.AzDBRegMarkets)

        Launch.Tray.Text = "Reading commodity prices..."
        Application.DoEvents()

        For i = 1 To Launch.AzDBRegMarkets

            MarketNames.Add(Launch.Ar_DBRegMarkets(i, 38))

        Next

        Dim sr As StreamReader = New StreamReader(Launch.SchemaLocation & "\" & "Prices.csv")

        Do While sr.EndOfStream = False

            Dim row As String

            row = sr.ReadLine()

            Dim nl As Integer

            ' For "123:..." InStr is 4, nl is 3 and pre is "123".
            nl = InStr(row, ":") - 1

            Dim pre As String

            pre = Left(row, nl)

            Dim index As Integer

            If MarketNames.Contains(pre) = True Then


                index = MarketNames.IndexOf(pre)

                PriceStr(index) = row

                Irange = Irange + 1

                ' The percentage counts matched lines against the number of markets, so it reaches
                ' 100 only when every market has a line.
                Launch.Tray.Text = "Reading commodity prices..." & CInt(Irange / Launch.AzDBRegMarkets * 100) & "%"
                Application.DoEvents()

            End If

            Application.DoEvents()

        Loop

        sr.Close()
        MarketNames.Clear()
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Reads Systems.jsonl from the DUMP folder under VELRELIN_Path, not from SchemaLocation. As with
    ''' the prices, star i lands at index i - 1.
    ''' </summary>
    Public Sub Create_REF_Stardata()

        Dim StarNames As New List(Of String)
        Dim Irange As Integer = 0

        Launch.Tray.Text = "Reading station data..."
        Application.DoEvents()

        For i = 1 To Launch.AzDBStars

            StarNames.Add(Launch.Ar_DBStars(i, 18))

        Next

        ReDim Ar_REF_Stardata(Launch.AzDBStars)

        Dim sr As StreamReader = New StreamReader(Launch.VELRELIN_Path & "\DUMP\Systems.jsonl")

        Do While sr.EndOfStream = False

            Dim row As String

            row = sr.ReadLine()

            Dim pre, post As Integer

            ' The key is the text between the first ':' and the first ',' of the line, the same
            ' rule as for the station dump lines.
            pre = InStr(row, ":") + 1
            post = InStr(row, ",")

            Dim SystemAdr As String

            SystemAdr = Mid(row, pre, post - pre)

            If StarNames.Contains(SystemAdr) = True Then

                Dim index As Integer

                index = StarNames.IndexOf(SystemAdr)
                Ar_REF_Stardata(index) = row

                Irange = Irange + 1


                Launch.Tray.Text = "Reading system data..." & CInt(Irange / Launch.AzDBStars * 100) & "%"
                Application.DoEvents()

            End If

            Application.DoEvents()
            ' AbortUpdate ends reading at once and leaves the remaining entries of Ar_REF_Stardata
            ' empty.
            If AbortUpdate = True Then

                sr.Close()
                Exit Sub

            End If

        Loop

        sr.Close()
        StarNames.Clear()
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Builds StationStr(i - 1) from Stations.jsonl for market row i, keyed by column 38 and by the
    ''' text between the first ':' and the first ',' of each line; AbortUpdate ends it early.
    ''' </summary>
    Public Sub Create_REF_Stationdata()

        Dim Irange As Integer = 0
        Dim MarketNames As New List(Of String)

        ReDim StationStr(Launch.AzDBRegMarkets)

        Launch.Tray.Text = "Reading station data..."
        Application.DoEvents()

        For i = 1 To Launch.AzDBRegMarkets

            MarketNames.Add(Launch.Ar_DBRegMarkets(i, 38))

        Next

        Dim sr As StreamReader = New StreamReader(Launch.SchemaLocation & "\Stations.jsonl")

        Do While sr.EndOfStream = False

            Dim row As String

            row = sr.ReadLine()

            Dim pre, post As Integer

            pre = InStr(row, ":") + 1
            post = InStr(row, ",")

            Dim SystemAdr As String

            SystemAdr = Mid(row, pre, post - pre)

            If MarketNames.Contains(SystemAdr) = True Then

                Dim index As Integer

                index = MarketNames.IndexOf(SystemAdr)
                StationStr(index) = row
                Irange = Irange + 1

                Launch.Tray.Text = "Reading station data..." & CInt(Irange / Launch.AzDBRegMarkets * 100) & "%"
                Application.DoEvents()

            End If

            Application.DoEvents()
            If AbortUpdate = True Then

                sr.Close()
                Exit Sub

            End If

        Loop

        sr.Close()
        MarketNames.Clear()
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Builds StarIndex from the addresses of markets whose star lies within SphereRange of StarID.
    ''' Ar_REF_Stardata is reused here as a map from star row to the address in Ar_EDSM column 2,
    ''' consulted when a star row has 0 in column 18.
    ''' </summary>
    Public Sub Set_StarIndex()

        Dim stae As Double

        stae = Launch.AzDBStars

        ' With no stars loaded nothing is built and StarIndex keeps its content.
        If stae <> 0 Then

            Launch.Tray.Text = "Creating index of station data..."
            Application.DoEvents()

            ReDim Ar_REF_Stardata(Launch.AzDBStars)

            StarIndex.Clear()
            For i = 1 To Launch.AzEDSM

                ' Ar_EDSM column 3 is the star row and column 2 the address stored for it.
                Ar_REF_Stardata(Launch.Ar_EDSM(i, 3)) = Launch.Ar_EDSM(i, 2)
                Application.DoEvents()

            Next


            For i = 1 To Launch.AzDBRegMarkets

                Dim SystemAdr As Long

                SystemAdr = Launch.Ar_DBStars(Launch.Ar_DBRegMarkets(i, 3), 18)

                If SystemAdr = 0 Then

                    If IsNothing(Ar_REF_Stardata(Launch.Ar_DBRegMarkets(i, 3))) = False Then

                        SystemAdr = Ar_REF_Stardata(Launch.Ar_DBRegMarkets(i, 3))

                    End If

                End If

                ' GetStarDistance returns 0 when either row is 0 or above AzDBStars, so such
                ' markets always pass the range test; addresses of 0 or less are left out, and
                ' duplicates are skipped because several markets can share a system.
                If StarIndex.Contains(SystemAdr) = False And SystemAdr > 0 AndAlso GetStarDistance(StarID, Launch.Ar_DBRegMarkets(i, 3)) <= Launch.SphereRange Then

                    StarIndex.Add(SystemAdr)

                End If

                Launch.Tray.Text = "Creating index of station data..." & CInt(i / Launch.AzDBRegMarkets * 100) & "%"
                Application.DoEvents()

            Next

        End If

    End Sub

    ''' <summary>
    ''' Loads DUMP\Factions.csv into new REF_Fac lists, one entry per line of the form
    ''' "starid:f1;f2;f3;f4;f5;f6". The star goes to REF_FacStarID and the six fields in order to
    ''' REF_FacName, REF_FacState, REF_FacGov, REF_FacInf, REF_FacAll and REF_FacUpdate;
    ''' "42:Alpha;s;g;0.25;a;45000" gives "42" and "ALPHA", as names are stored in upper case.
    ''' </summary>
    Public Sub Create_REF_Factiondata()

        Using fsr As New StreamReader(Launch.VELRELIN_Path & "\DUMP\Factions.csv")

            REF_FacStarID = New List(Of String)
            REF_FacName = New List(Of String)
            REF_FacState = New List(Of String)
            REF_FacGov = New List(Of String)
            REF_FacInf = New List(Of String)
            REF_FacAll = New List(Of String)
            REF_FacUpdate = New List(Of String)

            Dim row, preA() As String
            Dim preP() As String

            Do While fsr.EndOfStream = False

                row = fsr.ReadLine

                preA = row.Split(":")

                REF_FacStarID.Add(preA(0))

                preP = preA(1).Split(";")

                REF_FacName.Add(UCase(preP(0)))
                REF_FacState.Add(preP(1))
                REF_FacGov.Add(preP(2))
                REF_FacInf.Add(preP(3))
                REF_FacAll.Add(preP(4))
                REF_FacUpdate.Add(preP(5))

                Application.DoEvents()
                If AbortUpdate = True Then

                    fsr.Close()
                    Exit Sub

                End If
            Loop

            fsr.Close()

        End Using

    End Sub

    ''' <summary>
    ''' Runs the update steps in a fixed order: Update_IDs fills missing column-18 addresses of
    ''' Ar_DBStars, which Create_REF_Stardata and Update_Factions match against, and Update_Stations
    ''' ends by clearing DoUpdate, so Update_Systems starts with it False.
    ''' </summary>
    Public Sub Update_Databases()

        Update_IDs()
        Update_Prices()
        Update_Stations()
        Update_Systems()
        Update_Factions()

    End Sub

    ''' <summary>
    ''' For each tracked faction, collects its REF_Fac entries in stars known to the database plus
    ''' the other factions with positive influence in those stars, and writes each entry that is
    ''' newer than its stored row, or not stored yet with positive influence, through
    ''' Launch.FactionData and the DB_Factions calls. Each faction ends with its faction history
    ''' being replaced from EDDB_SystemFactions.
    ''' </summary>
    Public Sub Update_Factions()

        Create_REF_Factiondata()

        Dim StarNames As New List(Of String)
        Dim ListIDF, ListIDNF As List(Of Integer)

        For i = 1 To Launch.AzDBStars

            StarNames.Add(Launch.Ar_DBStars(i, 18))

        Next

        For i = 1 To Launch.AzTrackFaction

            Dim TFactionName As String = Launch.Ar_TrackFaction(i)

            If AbortUpdate = True Then

                Exit For

            End If

            ' Positions 1 and up whose name equals the tracked name; position 0, the first line of
            ' Factions.csv, is never matched. REF_FacName is upper case, so the tracked name must
            ' be as well.
            ListIDF = (Enumerable.Range(0, REF_FacName.Count).Where(Function(item, index) Not index = 0).Where(Function(item) REF_FacName(item) = TFactionName).ToList)

            ListIDNF = New List(Of Integer)

            Dim Indx As Integer = 0

            For e = 0 To ListIDF.Count - 1

                Dim StarIDF As Long

                StarIDF = REF_FacStarID(ListIDF(e))

                ' Only entries whose star address appears in column 18 of Ar_DBStars are used.
                If StarNames.IndexOf(StarIDF) > -1 Then

                    ListIDNF.Add(ListIDF(e))

                    ' All entries of the same star; if star 42 lists the tracked faction and two
                    ' others at influence 0.3 and 0, only the 0.3 one is added besides the tracked
                    ' entry.
                    Dim newlist As List(Of Integer) = (Enumerable.Range(0, REF_FacStarID.Count).Where(Function(item, index) Not index = 0).Where(Function(item) REF_FacStarID(item) = StarIDF).ToList)

                    For Each n As String In newlist

                        ' Enthaltene andere Fraktionen hinzufügen
                        If REF_FacName(CInt(n)) <> TFactionName And REF_FacInf(CInt(n)) > 0 Then ListIDNF.Add(CInt(n))

                    Next

                End If

            Next

            AzEDDBSystemFactions = ListIDNF.Count

            ' Sized for all collected entries; only rows 1 to Indx get filled, and
            ' AzEDDBSystemFactions is set to Indx afterwards.
            ReDim EDDB_SystemFactions(AzEDDBSystemFactions, 10)

            For Each n As Integer In ListIDNF

                Dim StarID As Long, StarPos, AzEDDBSystem As Integer, StarAdr As String, LDate As Date, LTime As String

                StarID = REF_FacStarID(n)
                StarPos = StarNames.IndexOf(StarID) + 1 ' StarNames starts at 0, the star rows at 1
                AzEDDBSystem = Launch.Ar_DBStars(StarPos, 1)
                StarAdr = Launch.Ar_DBStars(StarPos, 2)

                ' REF_FacUpdate holds an OLE Automation date; TryCDec turns an empty value into 0.
                Dim REF_LDate As Date = Date.FromOADate(CType(TryCDec(REF_FacUpdate(n), 0), Double))
                LDate = REF_LDate.AddYears(1286) ' Ancient dates are extended to allow overwriting from other data sources
                LTime = LDate.ToString("HH:mm:ss")

                Dim CID As Integer = 0
                DoUpdate = False

                ' Looks for the stored row with the same system and faction name; CID keeps its
                ' position, or 0 if there is none.
                For k = 1 To Launch.AzDBFactions

                    Application.DoEvents()
                    If Launch.Ar_DBFactions(k, 2) = AzEDDBSystem And Launch.Ar_DBFactions(k, 1) = REF_FacName(n) Then

                        Dim AzLDate As Decimal = Date.Parse(Launch.Ar_DBFactions(k, 9)).ToOADate
                        Dim LDate1 As Date = Date.FromOADate(CDec(Launch.Ar_DBFactions(k, 8)))

                        ' Data that is not newer than the stored entry leaves DoUpdate False.
                        CID = k
                        If LDate <= LDate1 Then Exit For
                        DoUpdate = True
                        Exit For

                    End If

                Next

                ' Influence is parsed with TryCDec, so an empty field counts as 0 and such an
                ' entry is only written as an update of a stored row.
                Dim AzInf As Double = CType(TryCDec(REF_FacInf(n), 0), Double)

                ' Entries not stored yet are written when their influence is positive.
                If DoUpdate = True Or (CID = 0 And AzInf > 0) Then ' Wenn DoUpdate = True, dann Datensatz erzeugen bzw. aktualisieren

                    Indx = Indx + 1
                    EDDB_SystemFactions(Indx, 1) = REF_FacName(n)
                    EDDB_SystemFactions(Indx, 2) = AzEDDBSystem
                    EDDB_SystemFactions(Indx, 3) = StarAdr
                    EDDB_SystemFactions(Indx, 4) = UCase(REF_FacState(n))
                    EDDB_SystemFactions(Indx, 5) = UCase(REF_FacGov(n))
                    EDDB_SystemFactions(Indx, 6) = AzInf
                    EDDB_SystemFactions(Indx, 7) = UCase(REF_FacAll(n))
                    ' Column 8 keeps the whole-day part of the date and column 9 the time of day
                    ' as text.
                    EDDB_SystemFactions(Indx, 8) = Fix(LDate.ToOADate)
                    EDDB_SystemFactions(Indx, 9) = LTime

                    ' Column 10 is the trend against the stored influence: 0.30 against a stored
                    ' 0.25 gives 1, against 0.35 gives -1, an equal value 0.
                    If AzInf > Launch.Ar_DBFactions(CID, 6) Then

                        EDDB_SystemFactions(Indx, 10) = 1

                    ElseIf AzInf < Launch.Ar_DBFactions(CID, 6) Then

                        EDDB_SystemFactions(Indx, 10) = -1

                    Else

                        EDDB_SystemFactions(Indx, 10) = 0

                    End If

                    ' FactionData(1) to FactionData(10) receive the finished row before the
                    ' DB_Factions calls.
                    For q = 1 To 10

                        Launch.FactionData(q) = EDDB_SystemFactions(Indx, q)

                    Next

                    ' The delete runs only for an entry already stored (CID > 0), and always
                    ' before the add.
                    If CID > 0 Then Launch.DB_Factions_DelEntry()

                    Launch.DB_Factions_AddEntry()

                End If

            Next

            AzEDDBSystemFactions = Indx

            Launch.DB_FactionHistory_DelEntries_EDDB()
            Launch.DB_FactionHistory_AddEntries_EDDB()

        Next

    End Sub

    ''' <summary>
    ''' Matches system lines to star rows, then runs the star blocks: with fewer stars than cores
    ''' one block handles all of them on a thread-pool thread while the UI thread shows progress;
    ''' otherwise BR = AzDBStars \ UsedCPUCores stars per block, 250 for 1003 stars on 4 cores, and
    ''' PP_Stars runs the blocks. A pending DoUpdate is then written through
    ''' DB_StarSystems_EDDBUpdate.
    ''' </summary>
    Public Sub Update_Systems()

        Create_REF_Stardata()

        ReDim SSUpdate(Launch.AzDBStars)

        ' SSdata holds one row per core with as many columns as Ar_DBStars.
        SSdata = New Object(Launch.UsedCPUCores, UBound(Launch.Ar_DBStars, 2)) {}
        ReDim PP_Systems_BlockReady(Launch.UsedCPUCores)
        ProcTicks = 0
        Launch.AzProcessed = 0

        If Launch.AzDBStars < Launch.UsedCPUCores Then

            Launch.BR = Launch.AzDBStars

            ' Aufruf der Prozedur als Task auf anderen Threads
            Dim action1 As New Action(AddressOf C32_Stars_Block1)
            Dim async1 = action1.BeginInvoke(Nothing, Nothing)

            While PP_Systems_BlockReady(1) = False            'Warte bis Prozesse beendet sind.

                Launch.Tray.Text = "Updating star systems..." & CInt((Launch.AzProcessed / Launch.AzDBStars) * 100) & "%"
                Application.DoEvents()

            End While

            ' The flag is reset so that a later run of the same path waits again.
            PP_Systems_BlockReady(1) = False

        Else

            Launch.BR = Launch.AzDBStars \ Launch.UsedCPUCores
            PP_Stars(Launch.UsedCPUCores)

        End If

        If DoUpdate = True Then Launch.DB_StarSystems_EDDBUpdate()

        DoUpdate = False

    End Sub

    ''' <summary>
    ''' Follows the same pattern as Update_Systems for the market rows, with StationStr as input,
    ''' Mdata as per-core row buffer and NoUpdate per core; DoUpdate is cleared first so only this
    ''' step's blocks can set it.
    ''' </summary>
    Public Sub Update_Stations()

        Create_REF_Stationdata()

        Mdata = New Object(Launch.UsedCPUCores, UBound(Launch.Ar_DBRegMarkets, 2)) {}
        ReDim PP_Stations_BlockReady(Launch.UsedCPUCores)
        ReDim NoUpdate(Launch.UsedCPUCores)
        ProcTicks = 0
        Launch.AzProcessed = 0
        DoUpdate = False

        If Launch.AzDBRegMarkets < Launch.UsedCPUCores Then

            Launch.BR = Launch.AzDBRegMarkets

            ' Aufruf der Prozedur als Task auf anderen Threads
            Dim action1 As New Action(AddressOf C32_Station_Block1)
            Dim async1 = action1.BeginInvoke(Nothing, Nothing)

            While PP_Stations_BlockReady(1) = False            'Warte bis Prozesse beendet sind.

                Launch.Tray.Text = "Updating stations..." & CInt((Launch.AzProcessed / Launch.AzDBRegMarkets) * 100) & "%"
                Application.DoEvents()

            End While

            PP_Stations_BlockReady(1) = False

        Else

            Launch.BR = Launch.AzDBRegMarkets \ Launch.UsedCPUCores
            PP_Stations(Launch.UsedCPUCores)

        End If

        If DoUpdate = True Then Launch.DB_RegMarkets_EDDBUpdate()

        DoUpdate = False

    End Sub

    ''' <summary>
    ''' Fills Ar_REF_Stars(pos) with the ID of each Ar_EDDB entry whose column 3 holds a non-zero
    ''' star row, copies those IDs into Ar_DBStars column 18 where it is 0, then runs the market ID
    ''' blocks in the same single-block or PP_MarketIDs pattern.
    ''' </summary>
    Public Sub Update_IDs()

        Launch.Tray.Text = "Updating of Station ID's..."
        Launch.Tray.Icon = My.Resources.NorriVan_Logo_ico
        Launch.ProcessInfo = "UPDATING"
        Write_ProcessInfo()
        ReDim Ar_REF_Stars(Launch.AzDBStars)

        For i = 1 To AzEDDB

            Dim ID As Long, Pos As Integer

            ID = Ar_EDDB(i, 2)
            Pos = Ar_EDDB(i, 3)

            If Pos <> 0 Then Ar_REF_Stars(Pos) = ID

            If AbortUpdate = True Then

                ' On abort the map is dropped, and the column-18 fill and the market blocks are
                ' skipped.
                Ar_REF_Stars = Nothing
                Exit Sub

            End If

            Application.DoEvents()
        Next

        For i = 1 To Launch.AzDBStars

            If Launch.Ar_DBStars(i, 18) = 0 Then

                If IsNothing(Ar_REF_Stars(i)) = False Then

                    Launch.Ar_DBStars(i, 18) = Ar_REF_Stars(i)

                End If

            End If

        Next

        ReDim PP_Stations_BlockReady(Launch.UsedCPUCores)
        ProcTicks = 0
        Launch.AzProcessed = 0

        If Launch.AzDBRegMarkets < Launch.UsedCPUCores Then

            Launch.BR = Launch.AzDBRegMarkets

            ' Aufruf der Prozedur als Task auf anderen Threads
            Dim action1 As New Action(AddressOf C32_MarketIDs_Block1)
            Dim async1 = action1.BeginInvoke(Nothing, Nothing)

            While PP_Stations_BlockReady(1) = False            'Warte bis Prozesse beendet sind.

                Launch.Tray.Text = "Updating of Station ID's..." & CInt((Launch.AzProcessed / Launch.AzDBRegMarkets) * 100) & "%"
                Application.DoEvents()

            End While

            PP_Stations_BlockReady(1) = False

        Else

            Launch.BR = Launch.AzDBRegMarkets \ Launch.UsedCPUCores
            PP_MarketIDs(Launch.UsedCPUCores)

        End If

        If DoUpdate = True Then Launch.DB_RegMarkets_EDDBUpdate()


        DoUpdate = False

    End Sub

    ''' <summary>
    ''' Reads Prices.csv into PriceStr and runs the price blocks in the same pattern; unlike the
    ''' station and system steps, no database write follows here.
    ''' </summary>
    Public Sub Update_Prices()

        Create_REF_Prices()
        ReDim PP_Prices_BlockReady(Launch.UsedCPUCores)
        ProcTicks = 0
        Launch.AzProcessed = 0

        If Launch.AzDBRegMarkets < Launch.UsedCPUCores Then

            Launch.BR = Launch.AzDBRegMarkets

            ' Aufruf der Prozedur als Task auf anderen Threads
            Dim action1 As New Action(AddressOf C32_Prices_Block1)
            Dim async1 = action1.BeginInvoke(Nothing, Nothing)

            While PP_Prices_BlockReady(1) = False            'Warte bis Prozesse beendet sind.

                Launch.Tray.Text = "Updating commodity prices..." & CInt((Launch.AzProcessed / Launch.AzDBRegMarkets) * 100) & "%"
                Application.DoEvents()

            End While

            PP_Prices_BlockReady(1) = False

        Else

            Launch.BR = Launch.AzDBRegMarkets \ Launch.UsedCPUCores
            PP_Prices(Launch.UsedCPUCores)

        End If

    End Sub

    ''' <summary>
    ''' Reads the GamePath attribute of the Path_Settings element in VELRELIN.config; the path is
    ''' kept only if the game executable the code checks for exists in it, and NetLog_Path then
    ''' becomes its Logs folder. A missing attribute throws on .Value and, like a wrong path, leaves
    ''' Game_Path empty and NetLog_Path unchanged.
    ''' </summary>
    Public Sub Read_VELRELIN_config()

        Dim VELRELIN As XElement = XDocument.Load(Launch.VELRELIN_Path & "\VELRELIN.config").Root.Element("Path_Settings")

        Try
            Launch.Game_Path = VELRELIN.Attribute("GamePath").Value
            ' Check, ob die eingetragene GamePath tatsächlich stimmt.

            If File.Exists(Launch.Game_Path & "\EliteDangerous64.exe") = False Then

                Launch.Game_Path = ""

            Else

                NetLog_Path = Launch.Game_Path & "\Logs"

            End If

        Catch ex As Exception

            Launch.Game_Path = ""

        End Try

    End Sub

    ''' <summary>
    ''' Sets EDLogPath to the netlog.*.log file with the latest LastWriteTime in NetLog_Path; with
    ''' an empty NetLog_Path it does nothing.
    ''' </summary>
    Public Sub EDLog_bestimmen()

        If NetLog_Path <> "" Then

            Dim di As New IO.DirectoryInfo(NetLog_Path)
            Dim aryFi As IO.FileInfo() = di.GetFiles("netlog.*.log")
            Dim fi As IO.FileInfo

            Dim fiArrBig = From f In aryFi
                           Order By f.LastWriteTime
                           Select f
            fi = fiArrBig.Last

            EDLogPath = NetLog_Path & "\" & fi.Name

        End If

    End Sub

    ''' <summary>
    ''' Reads the current netlog into ArNetLog, one line per element, and stores the line count in
    ''' EDLog_AzGesamt. FileShare.ReadWrite allows reading while another process still writes the
    ''' log. The array starts with 550001 slots and is cut to the lines read; an empty file leaves
    ''' an empty array.
    ''' </summary>
    Public Sub EDLog_auslesen()

        Dim index As Long

        If NetLog_Path <> "" Then

            index = 0

            If File.Exists(EDLogPath) Then

                Using froiebel As StreamReader = New StreamReader(New FileStream(EDLogPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                    ArNetLog = New Object(550000) {}

                    Do While froiebel.Peek() <> -1
                        ArNetLog(index) = froiebel.ReadLine

                        index = index + 1
                    Loop

                    ReDim Preserve ArNetLog(index - 1)

                End Using

            Else

                MessageBox.Show("NETLOG File Does Not Exist!")
            End If

            EDLog_AzGesamt = index

        End If

    End Sub

    ''' <summary>
    ''' Adds this batch's interval to TotalTimeMS and returns (Maxcount - AzProcessed) × AvgInterval
    ''' milliseconds. FileNr 1 uses TotalAvgSpansh and any other value TotalAvgEDSM when stored,
    ''' else the running average TotalTimeMS / AzProcessed in whole ms; 4000 ms over 2000 lines
    ''' gives 2 ms, and 8000 lines left give 0:00:16. With AzProcessed 0 nothing is added and a zero
    ''' TimeSpan is returned.
    ''' </summary>
    Public Function Get_EstimatedTime(Maxcount As Long, interval As Long, FileNr As Integer) As TimeSpan

        If Launch.AzProcessed <> 0 Then

            TotalTimeMS = TotalTimeMS + interval

            If FileNr = 1 Then

                If TotalAvgSpansh = 0 Then

                    AvgInterval = TotalTimeMS / Launch.AzProcessed

                Else

                    AvgInterval = TotalAvgSpansh

                End If

            Else

                If TotalAvgEDSM = 0 Then

                    AvgInterval = TotalTimeMS / Launch.AzProcessed

                Else

                    AvgInterval = TotalAvgEDSM

                End If


            End If


            Get_EstimatedTime = TimeSpan.FromMilliseconds((Maxcount - Launch.AzProcessed) * AvgInterval)

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Parses with the current culture's date format.
    ''' </summary>
    Public Function ConvertDate(ByVal t As String) As Date

        Return Date.Parse(t)

    End Function

    ''' <summary>
    ''' Converts latitude and longitude in degrees and a radius r into X, Y and Z; latitude 0,
    ''' longitude 90 and r 1 give about (0, 1, 0).
    ''' </summary>
    Public Function LatLontoXYZ(ByVal Lat As Double, ByVal Lon As Double, ByVal r As Double) As List(Of Double)

        Dim result As New List(Of Double)

        ' Converts from degrees to radians.
        ' Conversion from Spherical Coordinate System to cartesian

        Dim radianLat As Double = Lat * Math.PI / 180
        Dim radianLong As Double = Lon * Math.PI / 180
        Dim X As Double = r * Math.Cos(radianLat) * Math.Cos(radianLong)
        Dim Y As Double = r * Math.Cos(radianLat) * Math.Sin(radianLong)
        Dim Z As Double = r * Math.Sin(radianLat)

        result.Add(X)
        result.Add(Y)
        result.Add(Z)

        Return result

    End Function

    ''' <summary>
    ''' Pulls one value out of a single JSON line by text search rather than JSON parsing. Value
    ''' only supplies the type: String or Date selects the quoted rule, any other type the unquoted
    ''' one. With isArray, the text from the character before the marker through the first
    ''' ExitString is returned. A missing marker gives "" for String or Date, else "0", as the
    ''' result is a String.
    ''' </summary>
    Public Function GetSystem(marker As String, Value As Object, Vstr As String, Optional ByRef isArray As Boolean = False, Optional ByRef ExitString As String = "") As String

        'Spansh comma delimited file parsing

        Dim Systemname As String
        Dim startpos As Long
        Dim endpos As Long

        'Check if marker is present
        startpos = InStr(Vstr, marker)

        If startpos <> 0 Then

            If isArray = False Then

                If Value.GetType() = GetType(String) Or Value.GetType() = GetType(Date) Then

                    ' For a quoted value the start skips the closing quote, colon and opening
                    ' quote; marker name in {"name":"Sol",...} is found at 3, so the start is 3 +
                    ' 4 + 3 = 10, the "S". A marker given with its quotes, "name", is found one
                    ' position earlier and needs one less, hence the -1.
                    startpos = InStr(Vstr, marker) + Len(marker) + 3
                    If marker.Contains(ChrW(&H22)) Then startpos = startpos - 1
                    endpos = InStr(Mid(Vstr, startpos), Chr(&H22) + ",")

                    If endpos <> 0 Then

                        ' The value ends before the first comma after the start: in Sol","x" that
                        ' comma is at 5, so endpos is 5 - 2 + 10 = 13 and Mid returns "Sol".
                        endpos = InStr(Mid(Vstr, startpos), ",") - 2 + startpos

                    Else

                        endpos = InStr(Mid(Vstr, startpos), "}") - 3 + startpos

                    End If

                    Systemname = Mid(Vstr, startpos, endpos - startpos)

                Else

                    ' For an unquoted value the start skips only the quote and colon; for
                    ' "x":12.5, it lands on the 1 and the text before the next comma, 12.5, is
                    ' returned, while the last field of an object ends at the '}'.
                    startpos = InStr(Vstr, marker) + Len(marker) + 2
                    endpos = InStr(Mid(Vstr, startpos), ",")

                    If endpos <> 0 Then

                        endpos = InStr(Mid(Vstr, startpos), ",") - 1 + startpos

                    Else

                        endpos = InStr(Mid(Vstr, startpos), "}") - 1 + startpos

                    End If

                    Systemname = Mid(Vstr, startpos, endpos - startpos)

                End If


                ' And binds tighter than Or, so the "0" test applies only to one-character
                ' results; those, and null in full or cut to three letters, count as empty: "" for
                ' String, "0" otherwise.
                If Systemname = "nul" Or Systemname = "ull" Or Systemname = "null" Or Systemname.Contains("0") And Len(Systemname) = 1 Then

                    If Value.GetType() = GetType(String) Then

                        Systemname = ""

                    Else

                        Systemname = 0

                    End If

                End If

            Else

                ' startpos includes the character before the marker, usually its opening quote,
                ' and the length is the position of ExitString in the rest; for {"eco":[1,2]} with
                ' marker eco and ExitString "]" the result is "eco":[1,2] from the quote through
                ' the "]".
                startpos = InStr(Vstr, marker) - 1
                endpos = InStr(Mid(Vstr, startpos), ExitString) + startpos
                Systemname = Mid(Vstr, startpos, endpos - startpos)

            End If

        Else

            If Value.GetType() = GetType(String) Or Value.GetType() = GetType(Date) Then

                Systemname = ""

            Else

                Systemname = 0

            End If

        End If

        Return Systemname

    End Function

    ''' <summary>
    ''' Parses a number written with either ',' or '.' as decimal mark into a Decimal under the
    ''' current culture. When both separators appear, the later one is taken as the decimal mark;
    ''' when only the group separator appears, it is taken as the decimal mark. In en-US, "1.234,5"
    ''' becomes "1234.5" and "12,5" becomes "12.5"; null or empty gives DefaultValue.
    ''' </summary>
    Public Function TryCDec(ByVal texto As String, Optional ByVal DefaultValue As Decimal = 0) As Decimal

        If String.IsNullOrEmpty(texto) Then

            Return DefaultValue

        Else

            Dim Str1 As String = texto
            Dim clDec As String = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim clGrp As String = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberGroupSeparator

            If InStr(Str1, clDec) > 0 Then

                If InStr(Str1, clGrp) > 0 Then

                    If InStr(Str1, clDec) > InStr(Str1, clGrp) Then

                        Str1 = Replace(Str1, clGrp, "", 1)

                    Else

                        Str1 = Replace(Str1, clDec, "", 1)
                        Str1 = Replace(Str1, clGrp, clDec, 1)

                    End If

                End If

            Else

                Str1 = Replace(Str1, clGrp, clDec, 1)

            End If

            Dim valorRet As Decimal = DefaultValue
            Decimal.TryParse(Str1, valorRet)

            Return valorRet

        End If

    End Function

    ''' <summary>
    ''' Adds the given seconds to the Unix epoch, so "86400" gives one day after it; the result has
    ''' unspecified Kind, and CDbl reads the text with the current culture.
    ''' </summary>
    Public Function UnixToDateTime(ByVal strUnixTime As String) As Date

        Dim lngUnixTime As Double

        lngUnixTime = CDbl(strUnixTime)
        UnixToDateTime = New Date(1970, 1, 1, 0, 0, 0, 0)
        UnixToDateTime = UnixToDateTime.AddSeconds(lngUnixTime)

    End Function

    ''' <summary>
    ''' Returns the seconds from the Unix epoch to dteDate as text; a date the local time zone marks
    ''' as daylight saving time is first moved back one hour, so such a date 7200 seconds after the
    ''' epoch gives "3600".
    ''' </summary>
    Public Function DateTimeToUnix(ByVal dteDate As Date) As String

        Dim strOutput As String

        If dteDate.IsDaylightSavingTime = True Then dteDate = DateAdd(DateInterval.Hour, -1, dteDate)

        strOutput = DateDiff(DateInterval.Second, New DateTime(1970, 1, 1), dteDate)
        DateTimeToUnix = strOutput

    End Function

    ''' <summary>
    ''' Queries WMI win32_process for the companion executable by name: no match gives False, while
    ''' a match or any failure of the query gives True.
    ''' </summary>
    Public Function ChkVELRELINProcess() As Boolean

        ' Function to check if a process is running
        Try

            Dim sFilename As String = "Trade Computer Extension MK.II.exe"
            If GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2").ExecQuery("select * from win32_process where name='" & sFilename & "'").Count = 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception

            Return True

        End Try

    End Function

    ''' <summary>
    ''' True when more than one process named VELRELIN-Relay.exe runs, that is, another instance
    ''' besides the caller, or when the WMI query fails.
    ''' </summary>
    Public Function ChkNorriVanProcess() As Boolean

        ' Function to check if a process is running
        Try

            Dim sFilename As String = "VELRELIN-Relay.exe"
            If GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2").ExecQuery("select * from win32_process where name='" & sFilename & "'").Count > 1 Then
                Return True
            End If

            Return False

        Catch ex As Exception

            Return True

        End Try

    End Function

    ''' <summary>
    ''' Straight-line distance between star rows StartID and ZielID from columns 3 to 5 of
    ''' Ar_DBStars, rounded to two decimals, or 0 when either row is 0 or above AzDBStars. The added
    ''' 0.000001 lifts exact halves past the midpoint, so Math.Round's default half-to-even rule
    ''' gives 2.13 for 2.125, not 2.12; (0,0,0) to (3,4,0) gives 5.
    ''' </summary>
    Public Function GetStarDistance(ByVal StartID As Long, ByVal ZielID As Long) As Double

        If StartID = 0 Or ZielID = 0 Or StartID > Launch.AzDBStars Or ZielID > Launch.AzDBStars Then

            Return 0

        Else

            Dim x1 As Double = Launch.Ar_DBStars(StartID, 3)
            Dim y1 As Double = Launch.Ar_DBStars(StartID, 4)
            Dim z1 As Double = Launch.Ar_DBStars(StartID, 5)

            Dim x2 As Double = Launch.Ar_DBStars(ZielID, 3)
            Dim y2 As Double = Launch.Ar_DBStars(ZielID, 4)
            Dim z2 As Double = Launch.Ar_DBStars(ZielID, 5)

            Return Math.Round(Math.Sqrt(((x1 - x2) ^ 2 + (y1 - y2) ^ 2 + (z1 - z2) ^ 2)) + 0.000001, 2)

        End If

    End Function

    ''' <summary>
    ''' Writes errText and addText into a new file under VELRELIN_Path\LOGS, named with the version
    ''' and the UTC time to the second; the folder is created first if absent, and a second call
    ''' within the same second overwrites the first file.
    ''' </summary>
    Public Sub Debug_Errorlog(errText As String, Optional addText As String = "")

        If Not Directory.Exists(Launch.VELRELIN_Path & "\LOGS") Then

            Dim di As DirectoryInfo = Directory.CreateDirectory(Launch.VELRELIN_Path & "\LOGS")

        End If

        Using f = New StreamWriter(Launch.VELRELIN_Path & "\LOGS\RelayErrorDebug " & Launch.NorriVanVersion & " " & DateTime.UtcNow.ToString("dd-MM-yyyy HH-mm-ss") & ".log", False)

            f.WriteLine("VELRELIN-Relay Error Log")
            f.WriteLine("==================================================================")
            f.WriteLine("Created: " & DateTime.UtcNow.ToString("dd-MM-yyyy HH-mm-ss"))
            f.WriteLine("VELRELIN Version: " & Launch.NorriVanVersion)
            f.WriteLine("Installation Folder: " & Launch.Apppath)
            f.WriteLine("------------------------------------------------------------------")
            f.WriteLine(errText)
            f.WriteLine("------------------------------------------------------------------")
            f.WriteLine(addText)

        End Using

    End Sub

End Module
