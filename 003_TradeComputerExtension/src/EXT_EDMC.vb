' Drives an external EDMC executable as a hidden child process that writes CSV files into an
' EDMC_Data folder under AppPath, then parses those files into the program's shared tables and its
' player and ship state. The import subs start the process, block until it exits, record an exit
' code per data category and set a Found flag for each CSV that now exists; the Get_ subs later
' read only files whose flag is set. EDMC.IsProcessing is a shared busy flag: each import returns
' at once while it is set, and the parsers call Save_Player_Data only while it is clear. Exit
' codes end up in EDMC.ErrorCode_Summary, which EDMC_ImportData also turns into a coloured status
' label.
Imports System.IO

Module EXT_EDMC
    Public DebugEDMCOutput As String
    ''' <summary>
    ''' Sub to control EDMC
    ''' </summary>
    Public Sub EDMC_StatusCheck()

        ' Runs the six single-category imports one after another, with IsChecking set around the
        ' whole sequence. Each import returns at once, without touching its own error code, while
        ' IsProcessing is set, so during a combined run started by EDMC_ImportData the
        ' per-category codes keep their earlier values.
        If EDMC.ServiceActivated = True Then
            EDMC.IsChecking = True
            EDMC_Import_ShipOutfit()
            EDMC_Import_Hangar()
            EDMC_Import_MarketCommodities()
            EDMC_Import_MarketOutfitting()
            EDMC_Import_MarketShipyard()
            EDMC_Import_Personal()
            ' The summary is reset before this call, so only the codes of this run are reported.
            EDMC.ErrorCode_Summary = 0
            EDMC_ErrorCodeSummary()
            EDMC.IsChecking = False
        End If

    End Sub
    ''' <summary>
    ''' Runs EDMC once with every enabled category on a single command line, records which files
    ''' appeared, and shows the exit code on the status label when the launcher window is hidden. A
    ''' call made while IsProcessing is set returns immediately and changes nothing.
    ''' </summary>
    Public Sub EDMC_ImportData()

        If EDMC.ServiceActivated = False Or EDMC.IsProcessing = True Then Exit Sub
        EDMC.IsProcessing = True
        EDMC.IsChecking = True
        Dim EDMCinfo As ProcessStartInfo = New ProcessStartInfo()
        Dim EDMCproc As Process
        Dim EDMC_Args, File As String

        EDMC_Args = ""
        ' The folder is created before any delete or launch so the output paths passed to EDMC
        ' have a parent directory; CreateDirectory does nothing when the folder already exists.
        Directory.CreateDirectory(Path.Combine(AppPath, "EDMC_Data"))
        ' Old CSVs are removed only when the previous summary code is 0. After a non-zero code the
        ' earlier files stay on disk, and the existence checks after the launch can report them as
        ' found again.
        If EDMC.ErrorCode_Summary = 0 Then
            If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Commodities.csv") Then
                File = AppPath & "\EDMC_Data\EDMC_Commodities.csv"
                Kill(File)
            End If
            If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Outfitting.csv") Then
                File = AppPath & "\EDMC_Data\EDMC_Outfitting.csv"
                Kill(File)
            End If
            If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Shipyard.csv") Then
                File = AppPath & "\EDMC_Data\EDMC_Shipyard.csv"
                Kill(File)
            End If
            If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Player.csv") Then
                File = AppPath & "\EDMC_Data\EDMC_Player.csv"
                Kill(File)
            End If
            If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Hangar.csv") Then
                File = AppPath & "\EDMC_Data\EDMC_Hangar.csv"
                Kill(File)
            End If
            If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv") Then
                File = AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv"
                ' Only this delete is wrapped, so failing to remove the ship outfit file is
                ' ignored and the run continues, while a failure on any of the other five deletes
                ' leaves the sub with an exception.
                Try
                    Kill(File)
                Catch ex As Exception
                End Try
            End If
        End If
        ' All six Found flags are cleared before the launch so that afterwards each one reflects
        ' only whether its file exists at that point.
        EDMC.File_MarketCommoditiesFound = False
        EDMC.File_MarketOutfittingFound = False
        EDMC.File_MarketShipyardFound = False
        EDMC.File_PlayerFound = False
        EDMC.File_HangarFound = False
        EDMC.File_ShipInfoFound = False

        ChkEDMCProcess()
        ' Builds one argument string with a switch per enabled category, each followed by its
        ' quoted target path; the quotes keep an AppPath containing spaces together as one
        ' argument. Example: with only Hangar and Player enabled the result is -l
        ' "<AppPath>\EDMC_Data\EDMC_Hangar.csv" -t "<AppPath>\EDMC_Data\EDMC_Player.csv". A
        ' separating space is added only when the string is already non-empty, so it never starts
        ' with a space.
        If EDMC.Data_HangarEnabled = True Then
            EDMC_Args = "-l " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Hangar.csv" & Chr(34)
        End If
        If EDMC.Data_MarketCommoditiesEnabled = True Then
            If EDMC_Args <> "" Then EDMC_Args = EDMC_Args & " "
            EDMC_Args = EDMC_Args & "-m " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Commodities.csv" & Chr(34)
        End If
        If EDMC.Data_MarketOutfittingEnabled = True Then
            If EDMC_Args <> "" Then EDMC_Args = EDMC_Args & " "
            EDMC_Args = EDMC_Args & "-o " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Outfitting.csv" & Chr(34)
        End If
        If EDMC.Data_MarketShipyardEnabled = True Then
            If EDMC_Args <> "" Then EDMC_Args = EDMC_Args & " "
            EDMC_Args = EDMC_Args & "-s " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Shipyard.csv" & Chr(34)
        End If
        If EDMC.Data_PlayerEnabled = True Then
            If EDMC_Args <> "" Then EDMC_Args = EDMC_Args & " "
            EDMC_Args = EDMC_Args & "-t " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Player.csv" & Chr(34)
        End If
        If EDMC.Data_ShipInfoEnabled = True Then
            If EDMC_Args <> "" Then EDMC_Args = EDMC_Args & " "
            EDMC_Args = EDMC_Args & "-e " & Chr(34) & AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv" & Chr(34)
        End If
        ' The -n switch carries no path and is added only when sending is enabled, VELRELIN_start
        ' is False and RunInBackground is False. With no category enabled and this condition true,
        ' the whole argument string is just -n.
        If EDMC.SendDataToEDDN = True And VELRELIN_start = False And EDMC.RunInBackground = False Then
            If EDMC_Args <> "" Then EDMC_Args = EDMC_Args & " "
            EDMC_Args = EDMC_Args & "-n"
        End If

        ' The child starts in the folder that holds the executable rather than in this program's
        ' current directory.
        EDMCinfo.FileName = EDMC.InstallPath
        EDMCinfo.Arguments = EDMC_Args
        EDMCinfo.WorkingDirectory = Path.GetDirectoryName(EDMC.InstallPath)

        ' UseShellExecute must be False for CreateNoWindow to take effect; together with the
        ' hidden style no console window appears.
        EDMCinfo.CreateNoWindow = True
        EDMCinfo.UseShellExecute = False
        EDMCinfo.WindowStyle = ProcessWindowStyle.Hidden

        ' WaitForExit blocks the calling thread until EDMC has finished, so the file checks and
        ' the ExitCode read below always see the finished run.
        EDMCproc = System.Diagnostics.Process.Start(EDMCinfo)
        EDMCproc.WaitForExit()

        ' Found flags come from file existence alone, not from the exit code, so a file kept from
        ' an earlier run by the delete guard above also counts as found.
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Commodities.csv") Then EDMC.File_MarketCommoditiesFound = True
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Outfitting.csv") Then EDMC.File_MarketOutfittingFound = True
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Shipyard.csv") Then EDMC.File_MarketShipyardFound = True
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Player.csv") Then EDMC.File_PlayerFound = True
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Hangar.csv") Then EDMC.File_HangarFound = True
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv") Then EDMC.File_ShipInfoFound = True

        ' IsProcessing is cleared before the status display, so the Get_ parsers may call
        ' Save_Player_Data once this sub has returned.
        EDMC.IsProcessing = False
        ' The exit code becomes the summary directly; EDMC_ErrorCodeSummary is not used on this
        ' path because all categories ran in one process.
        EDMC.ErrorCode_Summary = EDMCproc.ExitCode
        ' Feedback goes to the classic button or the main label depending on ClassicUI, and only
        ' while the launcher window is hidden. Codes 1 to 5, 7 and 8 each show a red text, pause
        ' three seconds and set abort; 0 shows SUCCESS in VELRELIN_Color for one second and clears
        ' abort; any other code, such as 6, changes neither the label nor abort.
        If VELRELIN_Launcher_UI.Visible = False Then
            If EDMC.ErrorCode_Summary = 8 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("CMDR UNKNOWN")
                    Panel_Classic.BTN_EDMC.BackColor = Color.Red
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("CMDR UNKNOWN")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = Color.Red
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                ' DoEvents lets the new text and colours paint before Sleep blocks the thread;
                ' without it the message would only appear after the pause. Each branch below
                ' repeats this pattern.
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                abort = True
            End If
            If EDMC.ErrorCode_Summary = 7 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("READ Error")
                    Panel_Classic.BTN_EDMC.BackColor = Color.Red
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("READ Error")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = Color.Red
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                abort = True
            End If
            If EDMC.ErrorCode_Summary = 5 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("I/O-Error")
                    Panel_Classic.BTN_EDMC.BackColor = Color.Red
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("I/O-Error")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = Color.Red
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                abort = True
            End If
            If EDMC.ErrorCode_Summary = 4 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("Not DOCKED")
                    Panel_Classic.BTN_EDMC.BackColor = Color.Red
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("Not DOCKED")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = Color.Red
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                abort = True
            End If
            If EDMC.ErrorCode_Summary = 3 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("Not VERIFIED")
                    Panel_Classic.BTN_EDMC.BackColor = Color.Red
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("Not VERIFIED")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = Color.Red
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                abort = True
            End If
            If EDMC.ErrorCode_Summary = 2 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("LOGIN Error")
                    Panel_Classic.BTN_EDMC.BackColor = Color.Red
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("LOGIN Error")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = Color.Red
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                abort = True
            End If
            If EDMC.ErrorCode_Summary = 1 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("SERVER DOWN")
                    Panel_Classic.BTN_EDMC.BackColor = Color.Red
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("SERVER DOWN")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = Color.Red
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                abort = True
            End If
            ' Within this sub, only an exit code of 0 sets abort back to False.
            If EDMC.ErrorCode_Summary = 0 Then
                If ClassicUI = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("SUCCESS")
                    Panel_Classic.BTN_EDMC.BackColor = VELRELIN_Color
                    Panel_Classic.BTN_EDMC.ForeColor = Color.Black
                Else
                    Panel_MainUI.TXT_ConnectInfo.Text = CheckLang("SUCCESS")
                    Panel_MainUI.TXT_ConnectInfo.BackColor = VELRELIN_Color
                    Panel_MainUI.TXT_ConnectInfo.ForeColor = Color.Black
                End If
                Application.DoEvents()
                System.Threading.Thread.Sleep(1000)
                abort = False
            End If
            EDMC.IsChecking = False
        End If

    End Sub
    ''' <summary>
    ''' Runs EDMC for the ship outfit category alone with the -e switch. The old file is deleted
    ''' first so File_ShipInfoFound reflects only this run, and the exit code goes to
    ''' ErrorCode_ShipInfo, not to the summary. The other single-category imports below follow the
    ''' same sequence with their own switch, file, flag and error code.
    ''' </summary>
    Public Sub EDMC_Import_ShipOutfit()

        If EDMC.ServiceActivated = False Or EDMC.IsProcessing = True Then Exit Sub

        EDMC.IsProcessing = True
        Dim EDMCinfo As ProcessStartInfo = New ProcessStartInfo()
        Dim EDMCproc As Process
        Dim EDMC_Args As String

        EDMC.File_ShipInfoFound = False
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv") Then Kill(AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv")

        EDMC_Args = "-e " & Chr(34) & AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv" & Chr(34)
        EDMCinfo.FileName = EDMC.InstallPath
        EDMCinfo.Arguments = EDMC_Args
        EDMCinfo.WorkingDirectory = Path.GetDirectoryName(EDMC.InstallPath)

        EDMCinfo.CreateNoWindow = True
        EDMCinfo.UseShellExecute = False
        EDMCinfo.WindowStyle = ProcessWindowStyle.Hidden

        EDMCproc = System.Diagnostics.Process.Start(EDMCinfo)
        EDMCproc.WaitForExit()

        ' Per-category codes are combined later by EDMC_ErrorCodeSummary in its fixed order.
        EDMC.ErrorCode_ShipInfo = EDMCproc.ExitCode
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv") Then EDMC.File_ShipInfoFound = True
        EDMC.IsProcessing = False

    End Sub
    ''' <summary>
    ''' Hangar import with the -l switch; its exit code goes to ErrorCode_Hangar.
    ''' </summary>
    Public Sub EDMC_Import_Hangar()

        If EDMC.ServiceActivated = False Or EDMC.IsProcessing = True Then Exit Sub
        EDMC.IsProcessing = True

        Dim EDMCinfo As ProcessStartInfo = New ProcessStartInfo()
        Dim EDMCproc As Process
        Dim EDMC_Args As String

        EDMC.File_HangarFound = False
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Hangar.csv") Then Kill(AppPath & "\EDMC_Data\EDMC_Hangar.csv")

        EDMC_Args = "-l " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Hangar.csv" & Chr(34)
        EDMCinfo.FileName = EDMC.InstallPath
        EDMCinfo.Arguments = EDMC_Args
        EDMCinfo.WorkingDirectory = Path.GetDirectoryName(EDMC.InstallPath)

        EDMCinfo.CreateNoWindow = True
        EDMCinfo.UseShellExecute = False
        EDMCinfo.WindowStyle = ProcessWindowStyle.Hidden

        EDMCproc = System.Diagnostics.Process.Start(EDMCinfo)
        EDMCproc.WaitForExit()

        EDMC.ErrorCode_Hangar = EDMCproc.ExitCode
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Hangar.csv") Then EDMC.File_HangarFound = True
        EDMC.IsProcessing = False

    End Sub
    ''' <summary>
    ''' Player import with the -t switch; ErrorCode_Player is the code Get_EDMC_PlayerName tests
    ''' when the file is missing.
    ''' </summary>
    Public Sub EDMC_Import_Personal()

        If EDMC.ServiceActivated = False Or EDMC.IsProcessing = True Then Exit Sub

        EDMC.IsProcessing = True

        Dim EDMCinfo As ProcessStartInfo = New ProcessStartInfo()
        Dim EDMCproc As Process
        Dim EDMC_Args As String

        EDMC.File_PlayerFound = False
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Player.csv") Then Kill(AppPath & "\EDMC_Data\EDMC_Player.csv")

        EDMC_Args = "-t " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Player.csv" & Chr(34)
        EDMCinfo.FileName = EDMC.InstallPath
        EDMCinfo.Arguments = EDMC_Args
        EDMCinfo.WorkingDirectory = Path.GetDirectoryName(EDMC.InstallPath)

        EDMCinfo.CreateNoWindow = True
        EDMCinfo.UseShellExecute = False
        EDMCinfo.WindowStyle = ProcessWindowStyle.Hidden

        EDMCproc = System.Diagnostics.Process.Start(EDMCinfo)
        EDMCproc.WaitForExit()

        EDMC.ErrorCode_Player = EDMCproc.ExitCode
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Player.csv") Then EDMC.File_PlayerFound = True


        EDMC.IsProcessing = False

    End Sub
    ''' <summary>
    ''' Commodities import with the -m switch; its exit code goes to ErrorCode_MarketCommodities.
    ''' </summary>
    Public Sub EDMC_Import_MarketCommodities()

        If EDMC.ServiceActivated = False Or EDMC.IsProcessing = True Then Exit Sub
        EDMC.IsProcessing = True
        Dim EDMCinfo As ProcessStartInfo = New ProcessStartInfo()
        Dim EDMCproc As Process
        Dim EDMC_Args As String

        EDMC.File_MarketCommoditiesFound = False
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Commodities.csv") Then Kill(AppPath & "\EDMC_Data\EDMC_Commodities.csv")

        EDMC_Args = "-m " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Commodities.csv" & Chr(34)
        EDMCinfo.FileName = EDMC.InstallPath
        EDMCinfo.Arguments = EDMC_Args
        EDMCinfo.WorkingDirectory = Path.GetDirectoryName(EDMC.InstallPath)

        EDMCinfo.CreateNoWindow = True
        EDMCinfo.UseShellExecute = False
        EDMCinfo.WindowStyle = ProcessWindowStyle.Hidden

        EDMCproc = System.Diagnostics.Process.Start(EDMCinfo)
        EDMCproc.WaitForExit()

        EDMC.ErrorCode_MarketCommodities = EDMCproc.ExitCode
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Commodities.csv") Then EDMC.File_MarketCommoditiesFound = True

        EDMC.IsProcessing = False

    End Sub
    ''' <summary>
    ''' Outfitting import with the -o switch; its exit code goes to ErrorCode_MarketOutfitting.
    ''' </summary>
    Public Sub EDMC_Import_MarketOutfitting()

        If EDMC.ServiceActivated = False Or EDMC.IsProcessing = True Then Exit Sub
        EDMC.IsProcessing = True

        Dim EDMCinfo As ProcessStartInfo = New ProcessStartInfo()
        Dim EDMCproc As Process
        Dim EDMC_Args As String

        EDMC.File_MarketOutfittingFound = False
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Outfitting.csv") Then Kill(AppPath & "\EDMC_Data\EDMC_Outfitting.csv")

        EDMC_Args = "-o " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Outfitting.csv" & Chr(34)
        EDMCinfo.FileName = EDMC.InstallPath
        EDMCinfo.Arguments = EDMC_Args
        EDMCinfo.WorkingDirectory = Path.GetDirectoryName(EDMC.InstallPath)

        EDMCinfo.CreateNoWindow = True
        EDMCinfo.UseShellExecute = False
        EDMCinfo.WindowStyle = ProcessWindowStyle.Hidden

        EDMCproc = System.Diagnostics.Process.Start(EDMCinfo)
        EDMCproc.WaitForExit()

        EDMC.ErrorCode_MarketOutfitting = EDMCproc.ExitCode
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Outfitting.csv") Then EDMC.File_MarketOutfittingFound = True

        EDMC.IsProcessing = False

    End Sub
    ''' <summary>
    ''' Shipyard import with the -s switch; its exit code goes to ErrorCode_MarketShipyard.
    ''' </summary>
    Public Sub EDMC_Import_MarketShipyard()

        If EDMC.ServiceActivated = False Or EDMC.IsProcessing = True Then Exit Sub
        EDMC.IsProcessing = True

        Dim EDMCinfo As ProcessStartInfo = New ProcessStartInfo()
        Dim EDMCproc As Process
        Dim EDMC_Args As String

        EDMC.File_MarketShipyardFound = False
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Shipyard.csv") Then Kill(AppPath & "\EDMC_Data\EDMC_Shipyard.csv")

        EDMC_Args = "-s " & Chr(34) & AppPath & "\EDMC_Data\EDMC_Shipyard.csv" & Chr(34)
        EDMCinfo.FileName = EDMC.InstallPath
        EDMCinfo.Arguments = EDMC_Args
        EDMCinfo.WorkingDirectory = Path.GetDirectoryName(EDMC.InstallPath)

        EDMCinfo.CreateNoWindow = True
        EDMCinfo.UseShellExecute = False
        EDMCinfo.WindowStyle = ProcessWindowStyle.Hidden

        EDMCproc = System.Diagnostics.Process.Start(EDMCinfo)
        EDMCproc.WaitForExit()

        EDMC.ErrorCode_MarketShipyard = EDMCproc.ExitCode
        If System.IO.File.Exists(AppPath & "\EDMC_Data\EDMC_Shipyard.csv") Then EDMC.File_MarketShipyardFound = True
        EDMC.IsProcessing = False

    End Sub


    ''' <summary>
    ''' Reads the commodities CSV into parallel lists, then fills MC_Commodities with one row per
    ''' known good, indexed by the good's id from Ar_DBGoods(x, 1) rather than by line order. It
    ''' also sets the market name, tests whether the file's station matches Current's star and
    ''' market ids, and sets EDMC.MarketID to Current.MarketID on a match or to 0 otherwise. It
    ''' returns at once when the last import found no file.
    ''' </summary>
    Public Sub Get_EDMC_Commodities()
        Dim RetColle As String
        Dim FileLine() As String
        Dim x As Long = 0
        Dim Azm As Long
        Dim Azl As Integer
        Dim ColCnt As Integer
        Dim DB_SystemID, DB_StationBubbleID As Long
        Dim StationNameEDMC As New List(Of String)
        Dim StationNameDB As New List(Of String)
        Dim CommodityName As New List(Of String)
        Dim Sell_Stock As New List(Of String)
        Dim Buy_Demand As New List(Of String)
        Dim Sell_Price As New List(Of String)
        Dim Buy_Price As New List(Of String)
        Dim Category As New List(Of String)

        If EDMC.File_MarketCommoditiesFound = False Then Exit Sub

        ' Each line must split into at least ten comma fields; columns 0, 1, 2, 3, 4, 7 and 9 are
        ' kept, and column 10 is kept as the category only when the line has exactly twelve
        ' fields. ColCnt is overwritten on every line, so after the loop it holds the last line's
        ' count and selects the matching mode for every row.
        Using StreamReader As New System.IO.StreamReader(AppPath & "\EDMC_Data\EDMC_Commodities.csv")
            Do Until StreamReader.EndOfStream
                RetColle = StreamReader.ReadLine
                FileLine = RetColle.Split(","c)
                ColCnt = FileLine.Length
                StationNameEDMC.Add(FileLine(0).Trim)
                StationNameDB.Add(FileLine(1).Trim)
                CommodityName.Add(FileLine(2).Trim)
                Sell_Stock.Add(FileLine(3).Trim)
                Buy_Demand.Add(FileLine(4).Trim)
                Sell_Price.Add(FileLine(7).Trim)
                Buy_Price.Add(FileLine(9).Trim)
                If ColCnt = 12 Then
                    Category.Add(FileLine(10).Trim)
                End If

                x += 1
            Loop
            StreamReader.Close()
        End Using

        ' When no star name is known yet, the second line's first column supplies it. The method
        ' then returns without loading any prices.
        If Current.StarName = "" And x > 1 Then
            Current.StarName = UCase(StationNameEDMC(1))
            Exit Sub
        End If

        ' List index 0 is never mapped because the loops below start at 1, so a file of 41 lines
        ' yields 40 entries at indices 1 to 40.
        AzMC_Commodities = x - 1
        ' The market name comes from column 1 of the last line, upper-cased, and only when no name
        ' is set yet and the file has at least two lines.
        If AzMC_Commodities > 0 And EDMC.MarketName = "" And StationNameDB.Count > 1 Then EDMC.MarketName = UCase(StationNameDB.Item(StationNameDB.Count - 1))
        ' ReDim without Preserve clears the table on each call, so goods absent from this file are
        ' left empty rather than keeping values from an earlier market; the row count follows
        ' AzGoods, not the file.
        ReDim MC_Commodities(AzGoods, 7)
        ' Walks Ar_StationBubble from its last entry to its first; each entry is a row index into
        ' Ar_DBRegMarkets, whose column 2 is compared with the upper-cased station name. The first
        ' name match ends the search, and EDMC_StationIDfound is set only when that row's column 3
        ' equals Current.StarID and its column 1 equals Current.MarketID. While the flag is True
        ' this search is skipped here and in the outfitting and shipyard parsers.
        If EDMC_StationIDfound = False And StationNameDB.Count > 1 Then
            If Not IsNothing(Ar_StationBubble) Then
                Azm = Ar_StationBubble.Count - 1
                For Band As Integer = Azm To 0 Step -1
                    Azl = Ar_StationBubble(Band)
                    If UCase(StationNameDB.Item(StationNameDB.Count - 1)) = Ar_DBRegMarkets(Azl, 2) Then
                        DB_SystemID = Ar_DBRegMarkets(Azl, 3)
                        DB_StationBubbleID = Ar_DBRegMarkets(Azl, 1)
                        If Current.StarID = DB_SystemID And Current.MarketID = DB_StationBubbleID Then
                            EDMC_StationIDfound = True
                        End If
                        Exit For
                    End If
                Next
            End If
        End If

        ' For each file row y the goods table is scanned from 1, and the first matching good takes
        ' the row's values, so a row fills at most one good. With twelve columns, goods with a
        ' non-zero Ar_DBGoods(x, 5) are matched on category and the rest on the name in
        ' Ar_LANG_Goods(x, 2); with any other column count only the name is compared. The line
        ' counter x is reused here as the goods index.
        For y As Long = 1 To AzMC_Commodities
            ' DoEvents once per file row keeps the window responsive during the nested scan, which
            ' makes file rows times AzGoods comparisons.
            Application.DoEvents()
            For x = 1 To AzGoods
                If ColCnt = 12 Then
                    If Ar_DBGoods(x, 5) <> 0 Then
                        If UCase(Category.Item(y)) <> Ar_DBGoods(x, 5) Then Continue For
                        ' Row layout: 1 star id, 2 market id, 3 upper-cased name, 4 from file
                        ' column 4, 5 from column 3, 6 from column 7, 7 from column 9. Val
                        ' followed by CLng gives whole numbers: "1234" yields 1234, "12abc" yields
                        ' 12, and empty or non-numeric text yields 0. The same layout is written
                        ' in all three branches.
                        MC_Commodities(Ar_DBGoods(x, 1), 1) = Current.StarID
                        MC_Commodities(Ar_DBGoods(x, 1), 2) = Current.MarketID
                        MC_Commodities(Ar_DBGoods(x, 1), 3) = UCase(CommodityName.Item(y))
                        MC_Commodities(Ar_DBGoods(x, 1), 4) = CLng(Val(Buy_Demand.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 5) = CLng(Val(Sell_Stock.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 6) = CLng(Val(Sell_Price.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 7) = CLng(Val(Buy_Price.Item(y)))
                        Exit For
                    Else
                        If UCase(CommodityName.Item(y)) <> Ar_LANG_Goods(x, 2) Then Continue For
                        MC_Commodities(Ar_DBGoods(x, 1), 1) = Current.StarID
                        MC_Commodities(Ar_DBGoods(x, 1), 2) = Current.MarketID
                        MC_Commodities(Ar_DBGoods(x, 1), 3) = UCase(CommodityName.Item(y))
                        MC_Commodities(Ar_DBGoods(x, 1), 4) = CLng(Val(Buy_Demand.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 5) = CLng(Val(Sell_Stock.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 6) = CLng(Val(Sell_Price.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 7) = CLng(Val(Buy_Price.Item(y)))
                        Exit For
                    End If
                Else
                    If UCase(CommodityName.Item(y)) = Ar_LANG_Goods(x, 2) Then
                        MC_Commodities(Ar_DBGoods(x, 1), 1) = Current.StarID
                        MC_Commodities(Ar_DBGoods(x, 1), 2) = Current.MarketID
                        MC_Commodities(Ar_DBGoods(x, 1), 3) = UCase(CommodityName.Item(y))
                        MC_Commodities(Ar_DBGoods(x, 1), 4) = CLng(Val(Buy_Demand.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 5) = CLng(Val(Sell_Stock.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 6) = CLng(Val(Sell_Price.Item(y)))
                        MC_Commodities(Ar_DBGoods(x, 1), 7) = CLng(Val(Buy_Price.Item(y)))
                        Exit For
                    End If
                End If
            Next

        Next
        ' MarketID follows Current.MarketID only when a station match has been confirmed in this
        ' or an earlier call; otherwise it is 0.
        If EDMC_StationIDfound = False Then
            EDMC.MarketID = 0
        Else
            EDMC.MarketID = Current.MarketID
        End If

    End Sub
    ''' <summary>
    ''' Reads the outfitting CSV and copies each line after the first into MC_Outfitting in file
    ''' order, tagged with Current's star and market ids. Station matching and the EDMC.MarketID
    ''' result follow Get_EDMC_Commodities. Lines need at least nine fields; column 9 is kept as
    ''' mass only on lines with exactly eleven fields.
    ''' </summary>
    Public Sub Get_EDMC_Outfitting()
        Dim RetColle As String
        Dim FileLine() As String
        Dim x As Long
        Dim Azm As Long
        Dim Azl As Integer
        Dim ColCnt As Integer
        Dim StationNameEDMC As New List(Of String)
        Dim StationNameDB As New List(Of String)
        Dim Category As New List(Of String)
        Dim OutfittingItemName As New List(Of String)
        Dim OutfittingType As New List(Of String)
        Dim OutfittingClass As New List(Of String)
        Dim OutfittingRating As New List(Of String)
        Dim OutfittintCost As New List(Of String)
        Dim MarketStockComponents As New List(Of String)
        Dim OutfittingMass As New List(Of String)
        Dim DB_SystemID, DB_StationBubbleID As Long

        If EDMC.File_MarketOutfittingFound = False Then Exit Sub

        Using StreamReader As New System.IO.StreamReader(AppPath & "\EDMC_Data\EDMC_Outfitting.csv")
            Do Until StreamReader.EndOfStream
                RetColle = StreamReader.ReadLine
                FileLine = RetColle.Split(","c)
                ColCnt = FileLine.Length
                StationNameEDMC.Add(FileLine(0).Trim)
                StationNameDB.Add(FileLine(1).Trim)
                Category.Add(FileLine(2).Trim)
                OutfittingItemName.Add(FileLine(3).Trim)
                OutfittingType.Add(FileLine(4).Trim)
                OutfittingClass.Add(FileLine(5).Trim)
                OutfittingRating.Add(FileLine(6).Trim)
                OutfittintCost.Add(FileLine(7).Trim)
                MarketStockComponents.Add(FileLine(8).Trim)
                If ColCnt = 11 Then
                    OutfittingMass.Add(FileLine(9).Trim)
                End If
                x += 1
            Loop
            StreamReader.Close()
        End Using

        ' An empty file leaves x at 0, so AzMC_Outfitting becomes -1 and the sub returns before
        ' touching the table. Otherwise the market name comes from column 1 of the second line
        ' (index 1), not from the last line as in the commodities parser, and needs at least two
        ' lines.
        AzMC_Outfitting = x - 1
        If x = 0 Then Exit Sub
        If AzMC_Outfitting > 0 And EDMC.MarketName = "" Then EDMC.MarketName = UCase(StationNameDB.Item(1))

        ' The table always has rows 0 to 10000 whatever the line count, and its column bound
        ' follows the last line's field count: eleven fields give columns 0 to 10, so mass lands
        ' in column 10, while ten fields give no mass column.
        ReDim MC_Outfitting(10000, ColCnt - 1)
        If EDMC_StationIDfound = False Then
            If Not IsNothing(Ar_StationBubble) Then
                Azm = Ar_StationBubble.Count - 1
                For Band As Integer = Azm To 0 Step -1
                    Azl = Ar_StationBubble(Band)
                    If UCase(StationNameDB.Item(StationNameDB.Count - 1)) = Ar_DBRegMarkets(Azl, 2) Then
                        DB_SystemID = Ar_DBRegMarkets(Azl, 3)
                        DB_StationBubbleID = Ar_DBRegMarkets(Azl, 1)
                        If Current.StarID = DB_SystemID And Current.MarketID = DB_StationBubbleID Then
                            EDMC_StationIDfound = True
                        End If
                        Exit For
                    End If
                Next
            End If
        End If

        ' Columns: 1 star id, 2 market id, 3 upper-cased category, 4 to 9 the text of file columns
        ' 3 to 8, and 10 the mass as Decimal when the last line had eleven fields.
        For x = 1 To AzMC_Outfitting
            MC_Outfitting(x, 1) = Current.StarID
            MC_Outfitting(x, 2) = Current.MarketID
            MC_Outfitting(x, 3) = UCase(Category.Item(x))
            MC_Outfitting(x, 4) = OutfittingItemName.Item(x)
            MC_Outfitting(x, 5) = OutfittingType.Item(x)
            MC_Outfitting(x, 6) = OutfittingClass.Item(x)
            MC_Outfitting(x, 7) = OutfittingRating.Item(x)
            MC_Outfitting(x, 8) = OutfittintCost.Item(x)
            MC_Outfitting(x, 9) = MarketStockComponents.Item(x)
            If ColCnt = 11 Then
                MC_Outfitting(x, 10) = CDec(OutfittingMass.Item(x))
            End If
        Next
        If EDMC_StationIDfound = False Then
            EDMC.MarketID = 0
        Else
            EDMC.MarketID = Current.MarketID
        End If

    End Sub
    ''' <summary>
    ''' Reads the shipyard CSV into MC_Shipyard, one row per line after the first, with upper-cased
    ''' ship names and, when lines have five fields, the price from column 3 as a Decimal in table
    ''' column 4. Station matching and the EDMC.MarketID result follow Get_EDMC_Commodities.
    ''' </summary>
    Public Sub Get_EDMC_Shipyard()
        Dim RetColle As String
        Dim FileLine() As String
        Dim x As Long
        Dim Azm As Long
        Dim Azl As Integer
        Dim ColCnt As Integer
        Dim StationNameEDMC As New List(Of String)
        Dim StationNameDB As New List(Of String)
        Dim ShipyardShipname As New List(Of String)
        Dim ShipyardPrice As New List(Of String)

        Dim DB_SystemID, DB_StationBubbleID As Long

        If EDMC.File_MarketShipyardFound = False Then Exit Sub

        Using StreamReader As New System.IO.StreamReader(AppPath & "\EDMC_Data\EDMC_Shipyard.csv")
            Do Until StreamReader.EndOfStream
                RetColle = StreamReader.ReadLine
                FileLine = RetColle.Split(","c)
                ColCnt = FileLine.Length
                StationNameEDMC.Add(FileLine(0).Trim)
                StationNameDB.Add(FileLine(1).Trim)
                ShipyardShipname.Add(FileLine(2).Trim)
                If ColCnt = 5 Then
                    ShipyardPrice.Add(FileLine(3).Trim)
                End If
                x += 1
            Loop
            StreamReader.Close()
        End Using

        AzMC_Shipyard = x - 1
        ' As in the outfitting parser, the market name comes from the second line and needs at
        ' least two lines.
        If AzMC_Shipyard > 0 And EDMC.MarketName = "" Then EDMC.MarketName = UCase(StationNameDB.Item(1))

        ' The table is sized exactly to the entry count, and its column bound is the last line's
        ' field count minus one, so five fields give columns 0 to 4.
        ReDim MC_Shipyard(AzMC_Shipyard, ColCnt - 1)
        If EDMC_StationIDfound = False Then
            If Not IsNothing(Ar_StationBubble) Then
                Azm = Ar_StationBubble.Count - 1
                For Band As Integer = Azm To 0 Step -1
                    Azl = Ar_StationBubble(Band)
                    If UCase(StationNameDB.Item(StationNameDB.Count - 1)) = Ar_DBRegMarkets(Azl, 2) Then
                        DB_SystemID = Ar_DBRegMarkets(Azl, 3)
                        DB_StationBubbleID = Ar_DBRegMarkets(Azl, 1)
                        If Current.StarID = DB_SystemID And Current.MarketID = DB_StationBubbleID Then
                            EDMC_StationIDfound = True
                        End If
                        Exit For
                    End If
                Next
            End If
        End If

        For x = 1 To AzMC_Shipyard
            ' Any name containing COBRA or VIPER in any case is replaced by a fixed form, where
            ' "III" in the name selects MKIII and anything else MKIV. For example "Cobra Mk III"
            ' becomes "COBRA MKIII" and "Viper Mk IV" becomes "VIPER MKIV". The replacement is
            ' written back into the list before it is stored.
            If UCase(ShipyardShipname(x)).Contains("COBRA") Then
                If ShipyardShipname(x).Contains("III") Then ShipyardShipname(x) = "COBRA MKIII" Else ShipyardShipname(x) = "COBRA MKIV"
            End If
            If UCase(ShipyardShipname(x)).Contains("VIPER") Then
                If ShipyardShipname(x).Contains("III") Then ShipyardShipname(x) = "VIPER MKIII" Else ShipyardShipname(x) = "VIPER MKIV"
            End If
            MC_Shipyard(x, 1) = Current.StarID
            MC_Shipyard(x, 2) = Current.MarketID
            MC_Shipyard(x, 3) = UCase(ShipyardShipname(x))
            If ColCnt = 5 Then
                MC_Shipyard(x, 4) = CDec(ShipyardPrice.Item(x))
            End If
        Next

        If EDMC_StationIDfound = False Then
            EDMC.MarketID = 0
        Else
            EDMC.MarketID = Current.MarketID
        End If

    End Sub
    Public Sub Get_EDMC_Player()
        Dim RetColle As String
        Dim FileLine() As String
        Dim x As Long
        Dim Ar_OutfitID As New List(Of String)
        Dim Ar_OutfitValue As New List(Of String)

        If EDMC.File_PlayerFound = False Then Exit Sub

        Using StreamReader As New System.IO.StreamReader(AppPath & "\EDMC_Data\EDMC_Player.csv")
            Do Until StreamReader.EndOfStream
                RetColle = StreamReader.ReadLine
                FileLine = RetColle.Split(","c)
                If FileLine.Length = 2 Then
                    Ar_OutfitID.Add(FileLine(0).Trim)
                    Ar_OutfitValue.Add(FileLine(1).Trim)
                    x += 1
                End If
            Loop
            StreamReader.Close()
        End Using

        ' Row use below: 1 name, 2 balance, 4 combat, 5 trade, 6 explore, 8 federation and 9
        ' empire; rows 3, 7 and 10 are loaded but not read here. The value list must hold at least
        ' eleven kept lines, since indices 1 to 10 are read.
        ReDim MC_Player(10, 1)
        For x = 1 To 10
            MC_Player(x, 1) = Ar_OutfitValue.Item(x)
        Next
        ' Backslashes are stripped from the upper-cased name, the same clean-up
        ' Get_EDMC_PlayerName applies. The ship type id comes from column 7 of the first hangar
        ' row when the hangar has entries, otherwise from a fixed default id, and the type name is
        ' then looked up in Ar_DBShips column 2.
        If Player.Name = "" Then
            Player.Name = Replace(UCase(MC_Player(1, 1)), "\", "")
            'current ship status
            If AzMC_Hangar > 0 Then
                CurrentShip.ShipTypeID = MC_Hangar(1, 7)
            Else
                CurrentShip.ShipTypeID = 13
            End If
            CurrentShip.ShipType = Ar_DBShips(CurrentShip.ShipTypeID, 2)
            'ship status end
            Player.BalanceTotal = MC_Player(2, 1)
            'Combat rank
            Player.CombatRankLevel = 1
            ' Each rank loop compares the upper-cased value with one column of Ar_LANG_Role (2
            ' combat, 3 trade, 4 explore) over rows 1 to 9, taking the level from column 1 and the
            ' name from the table. When nothing matches, the level stays at the default of 1 set
            ' just before and the rank name is left unchanged.
            For x = 1 To 9
                If UCase(MC_Player(4, 1)) = Ar_LANG_Role(x, 2) Then
                    Player.CombatRankLevel = Ar_LANG_Role(x, 1)
                    Player.CombatRank = Ar_LANG_Role(x, 2)
                    Exit For
                End If
            Next
            'Trade rank
            Player.TradeRankLevel = 1
            For x = 1 To 9
                If UCase(MC_Player(5, 1)) = Ar_LANG_Role(x, 3) Then
                    Player.TradeRankLevel = Ar_LANG_Role(x, 1)
                    Player.TradeRank = Ar_LANG_Role(x, 3)
                    Exit For
                End If
            Next
            'Explore rank
            Player.ExploreRankLevel = 1
            For x = 1 To 9
                If UCase(MC_Player(6, 1)) = Ar_LANG_Role(x, 4) Then
                    Player.ExploreRankLevel = Ar_LANG_Role(x, 1)
                    Player.ExploreRank = Ar_LANG_Role(x, 4)
                    Exit For
                End If
            Next
            'rank empire
            Player.EmpireRankLevel = 0
            ' Faction ranks use Ar_LANG_Faction rows 0 to 14, with column 3 for empire and column
            ' 4 for federation, and default to level 0.
            For x = 0 To 14
                If UCase(MC_Player(9, 1)) = Ar_LANG_Faction(x, 3) Then
                    Player.EmpireRankLevel = Ar_LANG_Faction(x, 1)
                    Player.EmpireRank = Ar_LANG_Faction(x, 3)
                    Exit For
                End If
            Next
            'rank federation
            Player.FederationRankLevel = 0
            For x = 0 To 14
                If UCase(MC_Player(8, 1)) = Ar_LANG_Faction(x, 4) Then
                    Player.FederationRankLevel = Ar_LANG_Faction(x, 1)
                    Player.FederationRank = Ar_LANG_Faction(x, 4)
                    Exit For
                End If
            Next
            'rank end
            Player.VELRELINTime = DateDiff(DateInterval.Minute, VELRELINStartTime, Date.UtcNow)
            VELRELINStartTime = Date.UtcNow
            If EDMC.IsProcessing = False Then Save_Player_Data()
            Exit Sub
        End If
        ' On later calls the rank names are taken from the file text even when it matches no table
        ' entry, and each level changes only on a match, so an unmatched name keeps the previous
        ' level. Unlike the first-call branch, the name and ship are not touched here.
        Player.BalanceTotal = MC_Player(2, 1)
        'New Combat Rank
        Player.CombatRank = UCase(MC_Player(4, 1))
        'New Trade Rank
        Player.TradeRank = UCase(MC_Player(5, 1))
        'New Explore Rank
        Player.ExploreRank = UCase(MC_Player(6, 1))
        For x = 1 To 9
            If UCase(MC_Player(4, 1)) = Ar_LANG_Role(x, 2) Then
                Player.CombatRankLevel = Ar_LANG_Role(x, 1)
            End If
            If UCase(MC_Player(5, 1)) = Ar_LANG_Role(x, 3) Then
                Player.TradeRankLevel = Ar_LANG_Role(x, 1)
            End If
            If UCase(MC_Player(6, 1)) = Ar_LANG_Role(x, 4) Then
                Player.ExploreRankLevel = Ar_LANG_Role(x, 1)
            End If
        Next
        Player.EmpireRank = UCase(MC_Player(9, 1))
        Player.FederationRank = UCase(MC_Player(8, 1))
        For x = 0 To 14
            If UCase(MC_Player(8, 1)) = Ar_LANG_Faction(x, 4) Then
                Player.FederationRankLevel = Ar_LANG_Faction(x, 1)
            End If
            If UCase(MC_Player(9, 1)) = Ar_LANG_Faction(x, 3) Then
                Player.EmpireRankLevel = Ar_LANG_Faction(x, 1)
            End If
        Next
        If EDMC.IsProcessing = False Then Save_Player_Data()

    End Sub
    ''' <summary>
    ''' Sets EDMC.PlayerName from the value of the second two-field line of the player CSV,
    ''' upper-cased and without backslashes. When the file was not produced, a player import exit
    ''' code of 4 (the code shown as Not DOCKED) falls back to Player.LoginName, and any other code
    ''' leaves the name empty.
    ''' </summary>
    Public Sub Get_EDMC_PlayerName()
        Dim RetColle As String
        Dim FileLine() As String
        Dim x As Long
        Dim Ar_OutfitID As New List(Of String)
        Dim Ar_OutfitValue As New List(Of String)

        EDMC.PlayerName = ""
        If EDMC.File_PlayerFound = False Then
            If EDMC.ErrorCode_Player = 4 Then
                EDMC.PlayerName = Player.LoginName
                Exit Sub
            Else
                EDMC.PlayerName = ""
                Exit Sub
            End If
        End If

        Using StreamReader As New System.IO.StreamReader(AppPath & "\EDMC_Data\EDMC_Player.csv")
            Do Until StreamReader.EndOfStream
                RetColle = StreamReader.ReadLine
                FileLine = RetColle.Split(","c)
                If FileLine.Length = 2 Then
                    Ar_OutfitID.Add(FileLine(0).Trim)
                    Ar_OutfitValue.Add(FileLine(1).Trim)
                    x += 1
                End If
            Loop
            StreamReader.Close()
        End Using

        EDMC.PlayerName = Replace(UCase(Ar_OutfitValue.Item(1)), "\", "")

    End Sub
    ''' <summary>
    ''' Reads the hangar CSV and rebuilds Ar_PlayerShips with one row per listed ship whose type is
    ''' known in Ar_DBShips, keeping columns 7 and 8 from the earlier row with the same ship id.
    ''' AzPlayerShips becomes the number of rows kept. When no usable line exists the arrays stay as
    ''' they were and only Save_Player_Data may run.
    ''' </summary>
    Public Sub Get_EDMC_Hangar()
        Dim RetColle As String
        Dim FileLine() As String
        Dim x As Long
        Dim FoundFile As Boolean
        Dim HangarBuffer As Object
        Dim m As Integer
        Dim Bufstr As String
        Dim Ar_ShipID As New List(Of String)
        Dim Ar_ShipName As New List(Of String)
        Dim Ar_ShipType As New List(Of String)
        Dim Ar_ShipIDENT As New List(Of String)
        Dim Ar_ShipRegID As New List(Of String)
        Dim Ar_ShipValue As New List(Of String)

        If EDMC.File_HangarFound = False Then Exit Sub

        Using StreamReader As New System.IO.StreamReader(AppPath & "\EDMC_Data\EDMC_Hangar.csv")
            Do Until StreamReader.EndOfStream
                RetColle = StreamReader.ReadLine
                ' A line ending in a quote has a quoted last field; its commas and dots are
                ' removed and its quotes dropped before splitting, and x1 is the position of that
                ' field's opening quote. Example: 5,PYTHON,NAME,ID,REG,"1,234,567 Cr" becomes
                ' 5,PYTHON,NAME,ID,REG,1234567 Cr, which splits into six fields.
                If Right(RetColle, 1) = Chr(34) Then
                    Dim x1 As Integer = InStrRev(Left(RetColle, Len(RetColle) - 1), Chr(34))
                    Bufstr = Replace(Replace(Mid(Left(RetColle, Len(RetColle) - 1), x1 + 1), ",", ""), ".", "")
                    RetColle = Left(RetColle, x1 - 1) & Bufstr
                End If
                FileLine = RetColle.Split(","c)
                ' Only lines of exactly six fields are used: field 0 the ship id, 1 the type, 2
                ' the name, and the last three the ident, registration and value. With the count
                ' fixed at six, the name loop runs once and takes field 2 trimmed with quotes
                ' removed; a name containing a comma yields more fields, so that line is skipped.
                If FileLine.Length = 6 Then
                    FoundFile = True
                    Ar_ShipID.Add(FileLine(0).Trim)
                    Ar_ShipType.Add(FileLine(1).Trim)
                    Dim BufStr2 As String
                    BufStr2 = ""
                    For i As Integer = 2 To FileLine.Length - 4
                        If FileLine.Length - 4 <> i Then
                            BufStr2 = BufStr2 & FileLine(i) & ","
                        Else
                            BufStr2 = BufStr2 & FileLine(i).Trim
                        End If
                    Next
                    Ar_ShipName.Add(Replace(BufStr2, Chr(34), ""))
                    Ar_ShipIDENT.Add(FileLine(FileLine.Length - 3).Trim)
                    Ar_ShipRegID.Add(FileLine(FileLine.Length - 2).Trim)
                    Ar_ShipValue.Add(FileLine(FileLine.Length - 1).Trim)
                    x += 1
                End If
            Loop
            StreamReader.Close()
        End Using

        If FoundFile = False Then
            If EDMC.IsProcessing = False Then Save_Player_Data()
            Exit Sub
        End If
        ' Index 0 is never copied, so AzHangar is one less than the number of six-field lines. m
        ' counts only ships whose type matched, so buffer rows 1 to m stay dense even when some
        ' types are unknown.
        Dim AzHangar As Integer = x - 1
        HangarBuffer = New Object(AzHangar, 8) {}
        For i As Integer = 1 To AzHangar
            Dim TypeFound As Boolean = False
            For x = 1 To AzShips
                ' Types are matched against Ar_DBShips column 5 using the upper-cased type; column
                ' 1 of the matching row becomes the stored type id.
                If Ar_DBShips(x, 5) = UCase(Ar_ShipType.Item(i)) Then
                    m = m + 1
                    HangarBuffer(m, 2) = CInt(Ar_DBShips(x, 1))
                    TypeFound = True
                    Exit For
                End If
            Next

            If TypeFound Then
                HangarBuffer(m, 1) = CInt(Ar_ShipID.Item(i))
                HangarBuffer(m, 3) = UCase(Ar_ShipName.Item(i))
                HangarBuffer(m, 4) = UCase(Ar_ShipIDENT.Item(i))
                HangarBuffer(m, 5) = UCase(Ar_ShipRegID.Item(i))
                ' Example: "1234567 Cr" loses its " Cr" suffix and becomes the Decimal 1234567.
                HangarBuffer(m, 6) = CDec(Replace(Ar_ShipValue.Item(i), " Cr", ""))
                HangarBuffer(m, 7) = 0
                HangarBuffer(m, 8) = 0
                ' Columns 7 and 8 do not come from the file; they start at 0 and are copied from
                ' the old Ar_PlayerShips row with the same ship id, so they carry over across a
                ' refresh.
                For x = 1 To AzPlayerShips
                    If HangarBuffer(m, 1) = Ar_PlayerShips(x, 1) Then
                        HangarBuffer(m, 7) = Ar_PlayerShips(x, 7)
                        HangarBuffer(m, 8) = Ar_PlayerShips(x, 8)
                        Exit For
                    End If
                Next

            End If
        Next
        ' ReDim without Preserve replaces the old array, which is why columns 7 and 8 had to be
        ' copied into the buffer first.
        ReDim Ar_PlayerShips(m, 8)
        For i As Integer = 1 To m
            For x = 1 To 8
                Ar_PlayerShips(i, x) = HangarBuffer(i, x)
            Next
        Next
        AzPlayerShips = m
        If EDMC.IsProcessing = False Then Save_Player_Data()

    End Sub
    Public Sub Get_EDMC_Shipoutfit()
        Dim Startline, x, Azl As Long
        Dim TmpArray(1000) As String
        If EDMC.File_ShipInfoFound = False Then Exit Sub
        x = 0
        For Each UserLine As String In File.ReadLines(AppPath & "\EDMC_Data\EDMC_ShipOutfit.csv")
            Application.DoEvents()
            x = x + 1
            If UserLine = "---" Then Startline = x
            TmpArray(x) = UCase(UserLine)
        Next
        Try
            Dim ShipType As String
            If TmpArray(1).Contains(",") Then ShipType = UCase(Mid(TmpArray(1), 2, InStr(TmpArray(1), ",") - 2))
            If TmpArray(1).Contains(",") = False Then ShipType = UCase(Mid(TmpArray(1), 2, Len(TmpArray(1)) - 2))
            ' With APICheck set, a type that differs from Ar_DBShips column 5 for the current ship
            ' leaves the flag set and ends the sub before any update; a matching type clears the
            ' flag and parsing continues.
            If EDMC.APICheck = True Then
                If Ar_DBShips(CurrentShip.ShipTypeID, 5) <> ShipType Then
                    EDMC.APICheck = True
                    Exit Sub
                Else
                    EDMC.APICheck = False
                End If
            End If
            For Azl = 1 To AzShips
                If Ar_DBShips(Azl, 5) = ShipType Then
                    CurrentShip.ShipTypeID = Ar_DBShips(Azl, 1)
                    CurrentShip.ShipType = Ar_DBShips(Azl, 2)
                    ' Column 3 of the ship table holds S, M or L, mapped to the localised pad
                    ' size; any other value leaves MinPad unchanged.
                    If Ar_DBShips(Azl, 3) = "S" Then CurrentShip.MinPad = CheckLang("SMALL")
                    If Ar_DBShips(Azl, 3) = "M" Then CurrentShip.MinPad = CheckLang("MEDIUM")
                    If Ar_DBShips(Azl, 3) = "L" Then CurrentShip.MinPad = CheckLang("LARGE")
                    Exit For
                End If
            Next
            CurrentShip.CargoSize = Mid(TmpArray(Startline + 1), 9, InStr(TmpArray(Startline + 1), " T") - 9)
            CurrentShip.MaxFuelCapacity = TryCDec(Mid(TmpArray(Startline + 2), 9, InStr(TmpArray(Startline + 2), " T") - 9), 0)
            ' When fewer than three lines follow the "---" line, the ship gets size 0, both ranges
            ' 0 and a fixed JumpRange of 10, and no save happens.
            If Startline + 3 > x Then
                CurrentShip.ShipSize = 0
                CurrentShip.JumpMaxRange = 0
                CurrentShip.JumpMinRange = 0
                CurrentShip.JumpRange = 10
            Else
                CurrentShip.ShipSize = TryCDec(Mid(TmpArray(Startline + 4), 9, InStr(TmpArray(Startline + 4), " T") - 9), 0)
                Dim JMR As Decimal = TryCDec(Mid(TmpArray(Startline + 5), 9, InStr(TmpArray(Startline + 5), " LY") - 9), 0)
                Dim JMI As Decimal = TryCDec(Mid(TmpArray(Startline + 6), 9, InStr(TmpArray(Startline + 6), " LY") - 9), 0)
                CurrentShip.JumpMaxRange = JMR
                CurrentShip.JumpMinRange = JMI
                ' Jump range falls linearly from the maximum towards the minimum as cargo fills:
                ' JumpRange = Max − round(CargoUsed × (Max − Min) / CargoSize, 2). Example: max
                ' 20, min 15, cargo size 100 and 40 used give 20 − 2.00 = 18. A cargo size of 0
                ' takes the maximum and avoids the division.
                If CurrentShip.CargoSize = 0 Then
                    CurrentShip.JumpRange = CurrentShip.JumpMaxRange
                Else
                    CurrentShip.JumpRange = CurrentShip.JumpMaxRange - Math.Round((CurrentShip.CargoUsed * ((CurrentShip.JumpMaxRange - CurrentShip.JumpMinRange) / CurrentShip.CargoSize)), 2)
                End If
                If EDMC.IsProcessing = False Then Save_Player_Data()
            End If
        Catch ex As Exception
            ' Parsing exceptions are logged with their text and do not reach the caller; the check
            ' below still runs on whatever values were set before the failure.
            Debug_Errorlog("EDMC Shipoutfit" & vbCrLf & "Output Is Not the standard! " & vbCrLf & "Errorlog: " & ex.ToString, "")
        End Try
        ' Update_ShipData_Json is skipped whenever JumpMinRange is 0, as after the short-file
        ' branch above.
        If CurrentShip.JumpMinRange = 0 Then Exit Sub
        Update_ShipData_Json()

    End Sub
    ''' <summary>
    ''' Runs the executable with -v, reads its whole standard output, and stores the first line
    ''' without "Release " as EDMC.VersionID. UpdateAvailable is set when that first line contains
    ''' "available". VChk_EDMC is False while the check runs and True when it returns, whether or
    ''' not the executable was found.
    ''' </summary>
    Public Sub EDMC_GetVersion()
        Dim ver As String
        Dim VersionCheck As String = ""
        Dim CharPos As Integer
        Dim VER_Checker As New System.Diagnostics.ProcessStartInfo()
        ver = " -v"
        EDMC.VersionID = ""
        VChk_EDMC = False
        ' A missing executable gets one more check after a two-second pause before the path
        ' message is shown.
        If System.IO.File.Exists(EDMC.InstallPath) = False Then System.Threading.Thread.Sleep(2000)
        If System.IO.File.Exists(EDMC.InstallPath) = True Then
            Using VersionChecker As New Process()
                VersionChecker.StartInfo.FileName = EDMC.InstallPath
                VersionChecker.StartInfo.Arguments = ver
                VersionChecker.StartInfo.UseShellExecute = False
                VersionChecker.StartInfo.RedirectStandardOutput = True
                VersionChecker.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                VersionChecker.StartInfo.CreateNoWindow = True
                VersionChecker.Start()
                ' The redirected output is read to the end before WaitForExit, so the child can
                ' never block on a full output pipe while this thread waits for it to exit.
                VersionCheck = VersionChecker.StandardOutput.ReadToEnd
                VersionChecker.WaitForExit()
                ' This exit code replaces ErrorCode_Summary, so it also decides whether the next
                ' EDMC_ImportData deletes the old CSVs.
                EDMC.ErrorCode_Summary = VersionChecker.ExitCode
            End Using
            EDMC.VersionID = VersionCheck
            ' Example: output "Release X" followed by a carriage return gives VersionID "X";
            ' without a carriage return the whole output is kept, "Release " included.
            CharPos = InStr(EDMC.VersionID, vbCr)
            If CharPos <> 0 Then EDMC.VersionID = Replace(Left(EDMC.VersionID, CharPos - 1), "Release ", "")
            CharPos = InStr(EDMC.VersionID, "available")
            If CharPos <> 0 Then
                EDMC.UpdateAvailable = True
            Else
                EDMC.UpdateAvailable = False
            End If
        Else
            ' On this path VersionID stays empty and UpdateAvailable keeps its previous value.
            MsgBox("VELRELIN can't find EDMC at the stored file path!" & vbCrLf & vbCrLf & "Please select the proper path at the Extensions tab of the launcher.", vbCritical, "PATH MISMATCH")
        End If
        VChk_EDMC = True

    End Sub

    ''' <summary>
    ''' Takes, in the fixed order hangar, commodities, player, shipyard, outfitting, ship info, the
    ''' first non-zero code among the enabled categories; disabled categories are skipped, and a
    ''' summary that is already non-zero on entry is kept. Example: with all three enabled, hangar
    ''' 0, commodities 4 and player 2 give 4.
    ''' </summary>
    Public Sub EDMC_ErrorCodeSummary()

        'Return the First ErrorCode that is not 0
        If EDMC.Data_HangarEnabled = True And EDMC.ErrorCode_Summary = 0 Then EDMC.ErrorCode_Summary = EDMC.ErrorCode_Hangar
        If EDMC.Data_MarketCommoditiesEnabled = True And EDMC.ErrorCode_Summary = 0 Then EDMC.ErrorCode_Summary = EDMC.ErrorCode_MarketCommodities
        If EDMC.Data_PlayerEnabled = True And EDMC.ErrorCode_Summary = 0 Then EDMC.ErrorCode_Summary = EDMC.ErrorCode_Player
        If EDMC.Data_MarketShipyardEnabled = True And EDMC.ErrorCode_Summary = 0 Then EDMC.ErrorCode_Summary = EDMC.ErrorCode_MarketShipyard
        If EDMC.Data_MarketOutfittingEnabled = True And EDMC.ErrorCode_Summary = 0 Then EDMC.ErrorCode_Summary = EDMC.ErrorCode_MarketOutfitting
        If EDMC.Data_ShipInfoEnabled = True And EDMC.ErrorCode_Summary = 0 Then EDMC.ErrorCode_Summary = EDMC.ErrorCode_ShipInfo

    End Sub

    ''' <summary>
    ''' Maps 0 to "OK" and every other code, negative ones included, to "Error", without telling the
    ''' codes apart.
    ''' </summary>
    Public Function EDMC_CodeInfo(ErrCode As Short) As String

        If ErrCode = 0 Then
            EDMC_CodeInfo = "OK"
        Else
            EDMC_CodeInfo = "Error"
        End If

    End Function

End Module
