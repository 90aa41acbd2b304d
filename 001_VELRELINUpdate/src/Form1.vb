''' <summary>
''' Form that waits for "Trade Computer Extension Mk.II.exe" to exit, then installs a full new
''' version or an incremental update into the install folder, and relaunches the program.
''' Command-line argument 2 gives the install folder, and argument 3 gives the update type. Control
''' passes through chained timers. VisibleChanged pumps messages while VELRELIN_OfflineTimer polls
''' WMI, and then app_Delay calls Start_Process. Both install paths then enable VELRELIN_Starter,
''' which launches the program and exits. Boolean fields set by timer handlers, a background thread
''' or the close label are polled in DoEvents loops.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Index 0 is this updater's own path, so Form1_Load reads the second and third user arguments
    ''' and throws if fewer are passed.
    ''' </summary>
    Dim args() = Environment.GetCommandLineArgs()
    Dim VELRELINOffline As Boolean
    Dim WaitForExtraction As Boolean
    ''' <summary>
    ''' GetTempPath ends with a separator, so WorkPath &amp; "VELRELIN" names a subfolder of the
    ''' temp directory that holds the staged files.
    ''' </summary>
    Dim WorkPath = IO.Path.GetTempPath
    Dim OldVELRELINPath As String
    Dim UpdateType As String
    Dim abort As Boolean

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler VELRELIN_OfflineTimer.Tick, AddressOf Check_VELRELINNotRunning
        AddHandler app_Delay.Tick, AddressOf Start_Process
        AddHandler VELRELIN_Starter.Tick, AddressOf Start_VELRELIN

        OldVELRELINPath = args(2)
        ' For example "-Full" becomes "Full", which selects InstallFull; any other value takes
        ' InstallUpdate.
        UpdateType = Replace(args(3), "-", "")
    End Sub

    Private Sub Form1_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged

        If Visible Then
            VELRELINOffline = False

            VELRELIN_OfflineTimer.Enabled = True

            ' Pumping messages lets VELRELIN_OfflineTimer tick (every 1000 ms) until no process with
            ' that exact name is found. This blocks here until then, or until the close label sets abort.
            Do Until VELRELINOffline = True
                If abort Then Exit Sub
                Application.DoEvents()
            Loop

            VELRELIN_OfflineTimer.Enabled = False

            app_Delay.Enabled = True
        End If
    End Sub

    Sub Check_VELRELINNotRunning()
        Dim objWMIService, colItems, objItem As Object
        Dim strComputer As String
        Dim ProcessName As String = "Trade Computer Extension Mk.II.exe"

        strComputer = "."
        ' "." is the local machine; the query matches processes whose image name equals
        ' ProcessName exactly.
        objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & strComputer & "\root\cimv2")
        colItems = objWMIService.ExecQuery("select * from win32_process where name='" + ProcessName + "'")

        If colItems.Count = 0 Then
            VELRELINOffline = True
        Else
            VELRELINOffline = False
        End If

    End Sub

    Sub Start_Process()
        app_Delay.Enabled = False

        If UpdateType = "Full" Then
            InstallFull()
        Else
            InstallUpdate()
        End If
    End Sub


    Sub InstallFull()

        TXT_Update.Text = "INSTALLING NEW FULL VERSION OF VELRELIN..."
        Application.DoEvents()

        Dim cnt As Integer
        Dim number As String
        Dim FreeSuffixFound As Boolean

        number = ""
        cnt = 0
        FreeSuffixFound = False

        'Make Backup of original Model
        Do Until FreeSuffixFound = True
            ' Rotates backups so the newest is always ".old". If ".old" and ".old1" exist, cnt
            ' reaches 2 and ".old" moves to ".old2". If ".old" is absent, nothing moves.
            If IO.Directory.Exists(OldVELRELINPath & ".old" & number) Then
                cnt += 1
                number = cnt.ToString
            Else
                If cnt > 0 Then
                    IO.Directory.Move(OldVELRELINPath & ".old", OldVELRELINPath & ".old" & number)
                End If
                FreeSuffixFound = True
            End If
        Loop

        DirectoryCopy(OldVELRELINPath, OldVELRELINPath & ".old", True)

        'remove old model
        RemoveFolderandFiles(OldVELRELINPath)

        'Extract new model
        WaitForExtraction = True

        ' Start sub in new Thread
        Dim xExtract As New System.Action(AddressOf Start_Extraction)
        ' BeginInvoke runs Start_Extraction on a thread-pool thread, so this UI thread keeps
        ' pumping messages until the flag clears.
        xExtract.BeginInvoke(Nothing, Nothing)

        'Wait until thread is ready
        Do Until WaitForExtraction = False
            Application.DoEvents()
        Loop

        'create new folders
        IO.Directory.CreateDirectory(OldVELRELINPath & "\BACKUP")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\CARTOGRAPHY")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\CMDR")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\CREW")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\DB")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\EDDB_Data")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\EDMC_Data")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\OCR_BMP")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\OCR_Data")
        IO.Directory.CreateDirectory(OldVELRELINPath & "\SHOP")

        ' The staging folder is deleted only after msiexec has finished reading the MSI from it.
        RemoveFolderandFiles(WorkPath & "VELRELIN")

        ' Writes a marker file containing "Full" into the freshly installed folder.
        Create_VELRELINHint()

        ' The program is launched on the starter timer's next tick, not directly from here.
        VELRELIN_Starter.Enabled = True

    End Sub

    Sub InstallUpdate()
        TXT_Update.Text = "UPDATING CURRENT VELRELIN VERSION..."
        ' Overwrites same-named files and adds new ones; installed files absent from the staging
        ' folder are kept.
        DirectoryCopy(WorkPath & "VELRELIN", OldVELRELINPath, True)

        RemoveFolderandFiles(WorkPath & "VELRELIN")

        VELRELIN_Starter.Enabled = True
    End Sub

    Sub Create_VELRELINHint()
        Using sw As New IO.StreamWriter(OldVELRELINPath & "\Full.update")
            sw.WriteLine("Full")
        End Using
    End Sub

    Sub Start_VELRELIN()
        Process.Start(IO.Path.Combine(OldVELRELINPath, "Trade Computer Extension Mk.II.exe"))
        Application.Exit()
    End Sub

    Sub Start_Extraction()
        ' "/a" performs an administrative install, which unpacks the MSI's files into TARGETDIR;
        ' "/quiet" suppresses its UI.
        Dim cmd = ("msiexec.exe /a """ & WorkPath & "VELRELIN\VELRELIN_Setup.msi"" TARGETDIR=""" & OldVELRELINPath & """ /quiet")
        ' Wait=True blocks this background thread until msiexec exits, and only then is the flag
        ' cleared.
        Shell(cmd, AppWinStyle.Hide, True)
        WaitForExtraction = False
    End Sub


    Sub DirectoryCopy(ByVal sourceDirName As String, ByVal destDirName As String, ByVal copySubDirs As Boolean)

        Dim dir As IO.DirectoryInfo = New IO.DirectoryInfo(sourceDirName)

        ' InstallUpdate reaches this throw if the staging folder is missing.
        If Not dir.Exists Then
            Throw New IO.DirectoryNotFoundException("Source directory does not exist or could not be found: " & sourceDirName)
        End If

        Dim dirs As IO.DirectoryInfo() = dir.GetDirectories

        If Not IO.Directory.Exists(destDirName) Then
            IO.Directory.CreateDirectory(destDirName)
        End If

        Dim files As IO.FileInfo() = dir.GetFiles()

        For Each tempfile As IO.FileInfo In files
            Dim tempPath As String = IO.Path.Combine(destDirName, tempfile.Name)
            ' Overwrite is true, so existing destination files are replaced.
            tempfile.CopyTo(tempPath, True)
        Next

        If (copySubDirs) Then
            For Each subdir As IO.DirectoryInfo In dirs
                Dim tempPath As String = IO.Path.Combine(destDirName, subdir.Name)
                ' Each subfolder is copied recursively into a same-named destination folder.
                DirectoryCopy(subdir.FullName, tempPath, copySubDirs)
            Next
        End If
    End Sub

    Sub RemoveFolderandFiles(ByVal Folder As String)

        ' Any failure, such as a locked file, is swallowed and leaves the folder partly deleted.
        Try
            If IO.Directory.Exists(Folder) Then

                For Each subFolder As String In IO.Directory.GetDirectories(Folder)
                    IO.Directory.Delete(subFolder, True)
                Next

                For Each file As String In IO.Directory.GetFiles(Folder)
                    IO.File.Delete(file)
                Next

                ' Subfolders and files are removed first because this non-recursive Delete
                ' requires an empty folder.
                IO.Directory.Delete(Folder)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' Setting abort lets the wait loop in Form1_VisibleChanged return before the application
        ' exits.
        abort = True
        Application.Exit()
    End Sub
End Class
