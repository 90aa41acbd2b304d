Imports System.IO

''' <summary>
''' Loads and saves VELRELIN.config, the overlay's single XML settings file, into module-level globals.
''' It also reads the version from another install's VELRELIN.config, reads the relay option file and
''' writes a monitor diagnostic log.
''' </summary>
Module Config_File

    ''' <summary>
    ''' Holds the version string found in the loaded file. This can differ from the running
    ''' VersionNr, which is what Save_VELRELIN_config writes back.
    ''' </summary>
    Public VELRELIN_Version As String

    ''' <summary>
    ''' Stays False unless VELRELIN-Relay.config exists and its LimitedExtraction attribute parses as
    ''' True.
    ''' </summary>
    Public RelayLimitedExtraction As Boolean

    ''' <summary>
    ''' Set only when Quickstart was on in a file written by another version. It carries that state
    ''' past the save at the end of Read_VELRELIN_config.
    ''' </summary>
    Dim ReQuick As Boolean = False

    ''' <summary>
    ''' Base address of the online star database (EDSM) that its lookups are made against.
    ''' </summary>
    Public EDSM_URL As String = "https://www.edsm.net"

    ''' <summary>
    ''' Reads the VELRELIN_Version attribute of the VELRELIN.config in ImpPath and turns it into a comparable
    ''' integer in RemoteDBVersion. It also sets VELRELIN_Beta from a "BETA" marker in that text.
    ''' </summary>
    Public Sub ChkVELRELINVersion(ImpPath As String)
        ' ImpPath is taken as a folder, and the fixed file name is appended to it with a
        ' backslash. The check therefore only finds another install's settings when ImpPath points
        ' straight at that install's root folder.
        Dim RemoteIni_Path As String = ImpPath & "\VELRELIN.config"

        ' Without a file there is nothing to compare, so the result is 1000 with display text "?".
        If System.IO.File.Exists(RemoteIni_Path) = False Then
            RemoteDBVersion = 1000
            RemoteDBVersionText = "?"
            ' Leaving here does not touch VELRELIN_Beta, so it keeps whatever value an earlier
            ' call or another part of the program gave it.
            Exit Sub
        End If

        ' This stays at its default of 0 until Val has run below. An empty or fully non-numeric
        ' version string therefore ends up as 0 in RemoteDBVersion.
        Dim db_installed_version As Integer

        Dim db_installed_versiontext As String
        Dim RemoteDBVersionString As String

        ' The load is not inside a Try. A file that exists but is not well-formed XML throws
        ' straight to the caller, and no fallback value is set for it.
        Dim RemoteIni_document As XDocument = XDocument.Load(RemoteIni_Path)
        ' Root.Element returns Nothing when there is no VELRELIN_Settings child. The attribute
        ' read below then throws inside the Try, and the Catch swallows it.
        Dim RemoteVELRELINSettings_Root As XElement = RemoteIni_document.Root.Element("VELRELIN_Settings")

        ' When this read throws, RemoteDBVersionText is not assigned and keeps the text it held
        ' before the call. The beta test and digit extraction below then work on that older text.
        Try
            db_installed_versiontext = RemoteVELRELINSettings_Root.Attribute("VELRELIN_Version")
            RemoteDBVersionText = db_installed_versiontext
        Catch ex As Exception
        End Try

        ' A beta string is cut at its first space before the dots are removed, so the suffix never
        ' reaches Val. For example, "1.2.3 BETA" becomes "123".
        If UCase(RemoteDBVersionText).Contains("BETA") Then
            ' UCase is applied before Contains, so "beta", "Beta" and "BETA" all set the beta
            ' flag.
            VELRELIN_Beta = True
            Dim erg As Integer
            ' InStr is 1-based and uses a binary compare here. For "1.2.3 BETA" it returns 6, and
            ' Left then takes the five characters "1.2.3" in front of the space.
            erg = InStr(RemoteDBVersionText, " ", CompareMethod.Binary)
            RemoteDBVersionString = UCase(Left(RemoteDBVersionText, erg - 1))
            ' Only dots are removed. Any other separator stays in the string and stops Val at that
            ' point, so "1-2-3" would read as 1.
            RemoteDBVersionString = Replace(UCase(RemoteDBVersionString), ".", "")
        Else
            VELRELIN_Beta = False
            ' For a release text such as "1.2.34", removing the dots gives "1234". Uppercasing
            ' only changes letters, and Val stops at a letter anyway.
            RemoteDBVersionString = Replace(UCase(RemoteDBVersionText), ".", "")
        End If

        ' Val stops at the first non-digit, so any leftover text past the digits is ignored.
        db_installed_version = CInt(Val(RemoteDBVersionString))
        ' A three-digit result is scaled by 10 so it lines up with four-digit ones. For example,
        ' "1.2.3" gives 123 and then 1230, while "1.2.34" gives 1234 and is left as is.
        If Len(RemoteDBVersionString) = 3 Then db_installed_version = db_installed_version * 10
        If Len(RemoteDBVersionString) = 5 Then db_installed_version = db_installed_version
        ' RemoteDBVersion is assigned on every path that gets past the file check. A later call
        ' with a different folder therefore fully replaces the earlier number.
        RemoteDBVersion = db_installed_version
    End Sub

    ''' <summary>
    ''' Reads every setting from VELRELIN.config into the globals. Each attribute sits in its own Try, so
    ''' a missing or unparsable value only skips that one setting. That setting keeps whatever value
    ''' the global already had, and ConfigRead_error is set. Any such error rewrites the whole file
    ''' at the end, so it is completed from memory.
    ''' </summary>
    Public Sub Read_VELRELIN_config()
        ' Both this method and Save_VELRELIN_config build the same path from AppPath, so a rewrite
        ' triggered here always replaces the very file being read.
        Dim INI_Path As String = AppPath & "\VELRELIN.config"
        Dim ConfigRead_error As Boolean
        ' txt_installed starts empty, so the Quickstart comparison near the end has a defined
        ' value even when the version attribute could not be read.
        Dim txt_installed As String = ""
        ' rescale_error is local and starts False on each call. It only carries a monitor
        ' correction from the MultiMonitor and MonitorID reads to the later FreePanelPlacement
        ' read.
        Dim rescale_error As Boolean = False
        ' UIBTN_E is reset for each slot of the button check at the end. It records whether that
        ' one slot matched any known panel name.
        Dim UIBTN_E As Boolean

        'Check if VELRELIN.config exists
        If System.IO.File.Exists(INI_Path) = False Then
            ' On a first run no file exists yet, so one is written from the globals' current
            ' values. The reads that follow then load those same values back into the globals.
            Save_VELRELIN_config()
            ' This method sets ini_found only on this branch, and never when the file was already
            ' there.
            ini_found = True
        End If

        ' This load is only a probe. If the file is not well-formed XML, it is overwritten from
        ' memory before the real load on the next line.
        Try
            XDocument.Load(INI_Path)
        Catch ex As Exception
            Save_VELRELIN_config()
        End Try

        ' This second load is not guarded. If the rewrite above still did not leave readable XML
        ' behind, the exception leaves this method before any setting is read.
        Dim document = XDocument.Load(INI_Path)

        ' Any of these sections can be Nothing when absent. Every attribute read from a missing
        ' section then throws inside its own Try and counts as a read error.
        Dim PathSettings_Root As XElement = document.Root.Element("Path_Settings")
        Dim VELRELIN_Settings_Root As XElement = document.Root.Element("VELRELIN_Settings")
        Dim Keybinds_Root As XElement = document.Root.Element("Keybinds")
        Dim OptionSettings_Root As XElement = document.Root.Element("Option_Settings")
        Dim FilterSettings_Root As XElement = document.Root.Element("Filter_Settings")
        Dim AutoDestinationSettings_Root As XElement = document.Root.Element("Auto_Destination_Settings")
        Dim UISettings_Root As XElement = document.Root.Element("UI_Settings")

        ' The game folder only counts when EliteDangerous64.exe is inside it. Otherwise Game_Path
        ' is cleared, and the net log fallback further down depends on that.
        Try
            ' XElement.Attribute returns Nothing for a name that is not present, so .Value throws
            ' a NullReferenceException. Every block in this method relies on that to reach its own
            ' Catch for a missing setting.
            Game_Path = PathSettings_Root.Attribute("GamePath").Value
            ' Not binds looser than =, so this reads as Not (File.Exists(...) = True). The branch
            ' runs when the game executable is absent from the stored folder.
            If Not System.IO.File.Exists(Game_Path & "\" & "EliteDangerous64.exe") = True Then
                Game_Path = ""
                AppConfig_Path = ""
                AppConfig_found = False
            Else
                ' AppConfig_found only records that the game folder itself was confirmed. The
                ' existence of AppConfig.xml is not checked here.
                AppConfig_Path = Game_Path & "\" & "AppConfig.xml"
                AppConfig_found = True
            End If
        Catch ex As Exception
            ' NetLog_Path is cleared here as well. The NetLogPath block further down assigns it
            ' again in each of its outcomes, though, so this empty value does not last past that
            ' block.
            Game_Path = ""
            AppConfig_Path = ""
            NetLog_Path = ""
            ConfigRead_error = True
        End Try

        Try
            ' The value read here is never written back. Save_VELRELIN_config always stores AppPath &
            ' "\DB" as Database.
            DatabasePath = PathSettings_Root.Attribute("Database").Value
        Catch ex As Exception
            ' This fallback is the same folder that Save_VELRELIN_config always writes. A missing
            ' Database attribute and a freshly saved file therefore agree on AppPath & "\DB".
            DatabasePath = AppPath & "\DB"
            ConfigRead_error = True
        End Try

        Try
            ' InstallPathfound is only ever set to True here. When the stored path does not exist,
            ' the default EDMarketConnector location under Program Files (x86) is tried next.
            EDMC.InstallPath = PathSettings_Root.Attribute("EDMCPath").Value
            ' InstallPath holds the full path of the executable, not a folder, so File.Exists is
            ' used here instead of Directory.Exists.
            If System.IO.File.Exists(EDMC.InstallPath) = True Then
                EDMC.InstallPathfound = True
            End If
            If EDMC.InstallPathfound = False Then
                ' GetFolderPath with ProgramFilesX86 gives the 32-bit Program Files folder on
                ' 64-bit Windows, and the regular Program Files folder on 32-bit Windows.
                If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\" & "EDMarketConnector" & "\" & "EDMC.exe") = True Then
                    EDMC.InstallPathfound = True
                    ' InstallPath is replaced with the path that was found. The next save then
                    ' stores that location as EDMCPath, and later reads find it directly.
                    EDMC.InstallPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\" & "EDMarketConnector" & "\" & "EDMC.exe"
                End If
            End If
        Catch ex As Exception
            ' An empty InstallPath is what the next save writes as EDMCPath. On the following
            ' read, that empty path is checked and the Program Files location is tried again.
            EDMC.InstallPath = ""
            ConfigRead_error = True
        End Try

        Try
            SGPath = PathSettings_Root.Attribute("JournalPath").Value
            ' The stored journal path is kept only if it exists and equals the default Saved Games
            ' path. Any other value is replaced by that default.
            If Not System.IO.Directory.Exists(SGPath) Or Not SGPath = GetFolder(KnownFolder.SavedGames) & "\Frontier Developments\Elite Dangerous" Then
                ' For example, a stored D:\Journals that exists is still replaced here, because it
                ' differs from the default. After this block, SGPath holds the default string in
                ' every case.
                SGPath = GetFolder(KnownFolder.SavedGames) & "\Frontier Developments\Elite Dangerous"
            End If
        Catch ex As Exception
            ' This is the same default as in the Try, so a missing attribute and a wrong one leave
            ' SGPath identical. Only the error flag and the resulting rewrite differ.
            SGPath = GetFolder(KnownFolder.SavedGames) & "\Frontier Developments\Elite Dangerous"
            ConfigRead_error = True
        End Try

        ' This has to run after Game_Path is settled, because a missing net log folder falls back
        ' to Game_Path & "\Logs", or to "" when no game folder is known.
        Try
            NetLog_Path = PathSettings_Root.Attribute("NetLogPath").Value
            ' Directory.Exists returns False for an empty string. An empty NetLogPath attribute
            ' therefore takes the same fallback as a folder that no longer exists.
            If Not System.IO.Directory.Exists(NetLog_Path) Then
                If Not Game_Path = "" Then
                    ' The Logs folder is not checked for existence. NetLog_found becomes True as
                    ' soon as a game folder is known, whether or not Game_Path & "\Logs" exists.
                    NetLog_Path = Game_Path & "\Logs"
                    NetLog_found = True
                Else
                    NetLog_Path = ""
                    NetLog_found = False
                End If
            Else
                NetLog_found = True
            End If
        Catch ex As Exception
            ' The Catch repeats the fallback used for a missing folder. A missing attribute and a
            ' stale path end in the same state, except that this one also marks a read error.
            If Not Game_Path = "" Then
                NetLog_Path = Game_Path & "\Logs"
                NetLog_found = True
            Else
                NetLog_Path = ""
                NetLog_found = False
            End If
            ConfigRead_error = True
        End Try

        Try
            ' An empty value or a lone backslash means "use the default folder". A trailing
            ' backslash is added so file names can be appended directly. A folder that does not
            ' exist also falls back to AppPath\CARTOGRAPHY\.
            CartoPicsPath = PathSettings_Root.Attribute("CartographyPicturePath").Value
            ' For example, "D:\Pics" gets a backslash added and becomes "D:\Pics\" before the
            ' existence check, while "" and "\" go straight to AppPath\CARTOGRAPHY\.
            If CartoPicsPath = "\" Or CartoPicsPath = "" Then
                CartoPicsPath = AppPath & "\" & "CARTOGRAPHY" & "\"
            End If
            If Not Right(CartoPicsPath, 1) = "\" Then
                CartoPicsPath = CartoPicsPath & "\"
            End If
            ' Directory.Exists accepts a trailing separator, so the backslash added above does not
            ' change the result of this check.
            If Not System.IO.Directory.Exists(CartoPicsPath) Then
                CartoPicsPath = AppPath & "\" & "CARTOGRAPHY" & "\"
            End If
        Catch ex As Exception
            CartoPicsPath = AppPath & "\" & "CARTOGRAPHY" & "\"
            ConfigRead_error = True
        End Try

        Try
            ' Unlike the other paths in this section, AppLocalPath is kept exactly as stored, with
            ' no existence check and no trailing separator added.
            AppLocalPath = PathSettings_Root.Attribute("EDConfigPath").Value
        Catch ex As Exception
            AppLocalPath = GetFolder(KnownFolder.AppLocalData) & "\" & "Frontier Developments" & "\" & "Elite Dangerous"
            ConfigRead_error = True
        End Try

        Try
            ' When this read fails, EDSM_URL keeps its current value. On the first read of a
            ' session, that is the default given in the field's declaration.
            EDSM_URL = PathSettings_Root.Attribute("EDSM_URL").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' txt_installed keeps "" when this read fails, and the Quickstart check later compares
            ' it against VersionNr.
            txt_installed = VELRELIN_Settings_Root.Attribute("VELRELIN_Version").Value
            ' VELRELIN_Version is only updated on success. On failure it keeps its previous value,
            ' while txt_installed stays empty for the Quickstart check.
            VELRELIN_Version = txt_installed
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' CBool accepts "True" and "False" in any letter case, which matches how
            ' Save_VELRELIN_config writes Booleans. Text it cannot convert throws, and only this
            ' one setting is skipped.
            Player.Donated = CBool(VELRELIN_Settings_Root.Attribute("Status").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' CLng rounds fractional text to a whole number and sends ties to the even neighbour.
            ' For example, "2.5" reads as 2 and "3.5" reads as 4.
            VELRELIN_LanguageID = CLng(VELRELIN_Settings_Root.Attribute("VELRELIN_Language").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' Colours are stored as the signed integer from Color.ToArgb, and the string converts
            ' implicitly to Integer here. Opaque white, for example, is stored as -1.
            VELRELIN_Color = Color.FromArgb(VELRELIN_Settings_Root.Attribute("Primary_Color").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' A number outside the Integer range, such as an ARGB value written as unsigned, fails
            ' the implicit conversion. The secondary colour then keeps its previous value.
            VELRELIN_Color_Dark = Color.FromArgb(VELRELIN_Settings_Root.Attribute("Secondary_Color").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The three navigation colours use the same signed ARGB format as the primary and
            ' secondary colours. Each one fails on its own without affecting the others.
            NavColorVisited = Color.FromArgb(VELRELIN_Settings_Root.Attribute("NavColor_Visited").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            NavColorScanned = Color.FromArgb(VELRELIN_Settings_Root.Attribute("NavColor_Scanned").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            NavColorExplored = Color.FromArgb(VELRELIN_Settings_Root.Attribute("NavColor_Explored").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' If any installed family has exactly this name, the loop stops on it. Otherwise the
            ' last pass builds the font from the stored name anyway. The size is always 12.
            ' "Sintony" is used only when the attribute itself cannot be read.
            VELRELIN_Font_txt = VELRELIN_Settings_Root.Attribute("Font").Value
            ' Names are compared with =, which is case-sensitive under the default binary compare.
            ' A stored "arial" therefore never matches an installed "Arial", and the loop runs to
            ' its end.
            For Each installedfont In FontFamily.Families
                If VELRELIN_Font_txt = installedfont.Name Then
                    VELRELIN_Font = New Font(installedfont.Name, 12)
                    Exit For
                Else
                    ' GDI+ substitutes a default family when the requested name is not installed,
                    ' so building the font from an unknown stored name does not throw here.
                    VELRELIN_Font = New Font(VELRELIN_Font_txt, 12)
                End If
            Next
        Catch ex As Exception
            ' The fallback name is used only when reading the Font attribute itself throws. An
            ' unknown but readable name is kept in VELRELIN_Font_txt and is saved back unchanged.
            VELRELIN_Font_txt = "Sintony"
            VELRELIN_Font = New Font(VELRELIN_Font_txt, 12)
            ConfigRead_error = True
        End Try

        Try
            Backup = CBool(VELRELIN_Settings_Root.Attribute("Backup").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            SoundOn = CBool(VELRELIN_Settings_Root.Attribute("SoundFX").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' No range is enforced on VolLevel here. Any value CInt can convert, including a
            ' negative one, is kept as stored.
            VolLevel = CInt(VELRELIN_Settings_Root.Attribute("Volume").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Text2Speech = CBool(VELRELIN_Settings_Root.Attribute("Text2Speech").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' A stored multi-monitor setting is dropped when AzMonitors reports a single monitor.
            ' rescale_error then switches off free panel placement further down.
            MultiMonitor = CBool(VELRELIN_Settings_Root.Attribute("MultiMonitor").Value)
            ' Only a count of exactly 1 triggers the correction. Any other value of AzMonitors
            ' leaves the stored MultiMonitor setting in place.
            If AzMonitors = 1 And MultiMonitor = True Then
                MultiMonitor = False
                rescale_error = True
            End If
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' This must follow MultiMonitor. MonitorID 0 means the whole virtual screen. Any other
            ' value N picks Screen.AllScreens at the index held in Ar_Monitors(N - 1, 1). In
            ' single-monitor mode, MonitorID is forced to 0 and the primary screen is used.
            MonitorID = CInt(VELRELIN_Settings_Root.Attribute("MonitorID").Value)
            ' This test sees MultiMonitor after the correction above, so a single-monitor system
            ' always takes the primary-screen branch here.
            If MultiMonitor Then
                If MonitorID = 0 Then
                    ScreenSize = SystemInformation.VirtualScreen
                Else
                    ' Ar_Monitors(MonitorID - 1, 1) maps the 1-based stored ID to an index into
                    ' Screen.AllScreens. An ID of 0 never gets here, and an ID past the end of
                    ' either array throws into the Catch.
                    ScreenSize = Screen.AllScreens(Ar_Monitors(MonitorID - 1, 1)).Bounds
                End If
            Else
                ScreenSize = Screen.PrimaryScreen.Bounds
                MonitorID = 0
            End If
        Catch ex As Exception
            ' Every monitor-related global is reset together, so ScreenSize, MonitorID and
            ' MultiMonitor never disagree after a failed read.
            MultiMonitor = False
            MonitorID = 0
            ScreenSize = Screen.PrimaryScreen.Bounds
            ConfigRead_error = True
            ' Setting rescale_error here means that free panel placement is also switched off when
            ' the stored monitor could not be used.
            rescale_error = True
        End Try

        Try
            ' LastFileScanned is taken as plain text with no check that the named journal file
            ' still exists.
            LastFileScanned = VELRELIN_Settings_Root.Attribute("LastRescanJournal").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' TryCDec falls back to 0 on a bad value, so zero, negative and unparsable modifiers
            ' all end up as 0.7.
            StarScanMod = TryCDec(VELRELIN_Settings_Root.Attribute("StarScanModifier").Value, 0)
            ' For example, "0.85" stays 0.85, while "-1" or "abc" first becomes 0 through TryCDec
            ' and then 0.7. Because TryCDec does not throw on bad text, only a missing attribute
            ' sets the error flag.
            If StarScanMod <= 0 Then StarScanMod = 0.7D
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The same rule as for the star modifier applies, and the two values are independent,
            ' so one can fall back to 0.7 while the other keeps its stored value.
            PlanetScanMod = TryCDec(VELRELIN_Settings_Root.Attribute("PlanetScanModifier").Value, 0)
            If PlanetScanMod <= 0 Then PlanetScanMod = 0.7D
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' HUD_Size is read with CInt and no range check, so any whole number in the file is
            ' accepted as the HUD size.
            HUD_Size = CInt(VELRELIN_Settings_Root.Attribute("HUD_Size").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Show_ClipBTNs = CBool(VELRELIN_Settings_Root.Attribute("ClipboardBTNs").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' This EventLog flag lives in VELRELIN_Settings. It has nothing to do with the hotkey
            ' stored under the same attribute name in the Keybinds element further down.
            EventLog = CBool(VELRELIN_Settings_Root.Attribute("EventLog").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            RelayLog = CBool(VELRELIN_Settings_Root.Attribute("RelayLog").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' DynamicCores is read from the "RelayDynamicCores" attribute, so the file name and
            ' the variable name differ. Save_VELRELIN_config writes it back under that same
            ' attribute name.
            DynamicCores = CBool(VELRELIN_Settings_Root.Attribute("RelayDynamicCores").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        ' Hotkeys are stored as key + modifier * 1000, the same sum Save_VELRELIN_config writes. Each
        ' block keeps the modifier from Get_HKeyModID and strips its thousands from the key. For
        ' example, with modifier 2 and key 65 the stored 2065 splits back into 65 and 2.
        Try
            ' Get_HKeyModID has to see the combined value before the subtraction on the next line,
            ' because the thousands are gone once it has run.
            HK_Hide = CInt(Keybinds_Root.Attribute("VELRELIN_Hide").Value)
            HK_Hide_Mod = Get_HKeyModID(HK_Hide)
            ' For example, if Get_HKeyModID returns 1 for a stored 1072, the key becomes 72 and
            ' HK_Hide_Mod keeps 1. A stored 72 with modifier 0 stays 72.
            HK_Hide = HK_Hide - (HK_Hide_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Focus = CInt(Keybinds_Root.Attribute("VELRELIN_Focus").Value)
            HK_Focus_mod = Get_HKeyModID(HK_Focus)
            ' VB identifiers ignore case, so HK_Focus_mod here and any HK_Focus_Mod spelling
            ' elsewhere name the same variable. The mixed spellings in this section do not create
            ' separate values.
            HK_Focus = HK_Focus - (HK_Focus_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_EDMC = CInt(Keybinds_Root.Attribute("Connect_EDMC").Value)
            HK_EDMC_Mod = Get_HKeyModID(HK_EDMC)
            ' When the attribute is missing, the exception is thrown before CInt runs. Neither the
            ' key nor its modifier changes, and both keep their values from before the call.
            HK_EDMC = HK_EDMC - (HK_EDMC_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Cartography = CInt(Keybinds_Root.Attribute("Panel_Cartography").Value)
            HK_Cartography_mod = Get_HKeyModID(HK_Cartography)
            ' Every hotkey here is read from the Keybinds element alone. If that element is
            ' missing, each of these blocks fails on its own, and all of them set
            ' ConfigRead_error.
            HK_Cartography = HK_Cartography - (HK_Cartography_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Database = CInt(Keybinds_Root.Attribute("Panel_Database").Value)
            HK_Database_Mod = Get_HKeyModID(HK_Database)
            ' The combined number has to fit an Integer for CInt. Text such as "2065.0" still
            ' converts, and the fraction is rounded away before the split.
            HK_Database = HK_Database - (HK_Database_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_ScanProt = CInt(Keybinds_Root.Attribute("Panel_ScanProtocol").Value)
            HK_ScanProt_mod = Get_HKeyModID(HK_ScanProt)
            HK_ScanProt = HK_ScanProt - (HK_ScanProt_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Notes = CInt(Keybinds_Root.Attribute("Panel_Notes").Value)
            HK_Notes_mod = Get_HKeyModID(HK_Notes)
            ' The notes panel key here, Panel_Notes, is separate from the five personal note keys
            ' further down. Each has its own attribute and its own modifier variable.
            HK_Notes = HK_Notes - (HK_Notes_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Commodity = CInt(Keybinds_Root.Attribute("Panel_Commodity").Value)
            HK_Commodity_Mod = Get_HKeyModID(HK_Commodity)
            HK_Commodity = HK_Commodity - (HK_Commodity_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' HK_Cargo is stored under the attribute name "Panel_Credits". Read and save must keep
            ' using that same name.
            HK_Cargo = CInt(Keybinds_Root.Attribute("Panel_Credits").Value)
            HK_Cargo_Mod = Get_HKeyModID(HK_Cargo)
            HK_Cargo = HK_Cargo - (HK_Cargo_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Finder = CInt(Keybinds_Root.Attribute("Panel_Route_Finder").Value)
            HK_Finder_Mod = Get_HKeyModID(HK_Finder)
            HK_Finder = HK_Finder - (HK_Finder_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Planner = CInt(Keybinds_Root.Attribute("Panel_Route_Planner").Value)
            HK_Planner_Mod = Get_HKeyModID(HK_Planner)
            HK_Planner = HK_Planner - (HK_Planner_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Navigation = CInt(Keybinds_Root.Attribute("Panel_Navigation").Value)
            HK_Navigation_Mod = Get_HKeyModID(HK_Navigation)
            HK_Navigation = HK_Navigation - (HK_Navigation_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Options = CInt(Keybinds_Root.Attribute("Panel_Options").Value)
            HK_Options_Mod = Get_HKeyModID(HK_Options)
            HK_Options = HK_Options - (HK_Options_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Personal = CInt(Keybinds_Root.Attribute("Panel_Personal").Value)
            HK_Personal_Mod = Get_HKeyModID(HK_Personal)
            HK_Personal = HK_Personal - (HK_Personal_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Summary = CInt(Keybinds_Root.Attribute("Panel_Summary").Value)
            HK_Summary_Mod = Get_HKeyModID(HK_Summary)
            ' HK_Summary has to be known before the options section, where the Summary_RemoveBTN
            ' check tests whether this key is bound.
            HK_Summary = HK_Summary - (HK_Summary_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Trade = CInt(Keybinds_Root.Attribute("Panel_Trade").Value)
            HK_Trade_Mod = Get_HKeyModID(HK_Trade)
            HK_Trade = HK_Trade - (HK_Trade_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Waypoints = CInt(Keybinds_Root.Attribute("Panel_Waypoints").Value)
            HK_Waypoints_Mod = Get_HKeyModID(HK_Waypoints)
            ' HK_Waypoints is needed later as well, by the Waypoints_RemoveBTN check in the
            ' options section, so this read has to stay above it.
            HK_Waypoints = HK_Waypoints - (HK_Waypoints_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Bookmarks = CInt(Keybinds_Root.Attribute("Panel_Bookmarks").Value)
            HK_Bookmarks_mod = Get_HKeyModID(HK_Bookmarks)
            HK_Bookmarks = HK_Bookmarks - (HK_Bookmarks_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Favorites = CInt(Keybinds_Root.Attribute("Panel_Favorites").Value)
            HK_Favorites_mod = Get_HKeyModID(HK_Favorites)
            HK_Favorites = HK_Favorites - (HK_Favorites_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The picture key is read before the camera key here but written after it in
            ' Save_VELRELIN_config. Attributes are looked up by name, so the order of the blocks
            ' does not matter.
            HK_Camera_Picture = CInt(Keybinds_Root.Attribute("Panel_Camera_Picture").Value)
            HK_Camera_Picture_mod = Get_HKeyModID(HK_Camera_Picture)
            HK_Camera_Picture = HK_Camera_Picture - (HK_Camera_Picture_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Camera = CInt(Keybinds_Root.Attribute("Panel_Camera").Value)
            HK_Camera_Mod = Get_HKeyModID(HK_Camera)
            HK_Camera = HK_Camera - (HK_Camera_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The zoom keys are split and stored independently of the camera panel key. Changing
            ' one of the three leaves the other two unaffected in the file.
            HK_Camera_Zin = CInt(Keybinds_Root.Attribute("Panel_Camera_ZoomIn").Value)
            HK_Camera_Zin_Mod = Get_HKeyModID(HK_Camera_Zin)
            HK_Camera_Zin = HK_Camera_Zin - (HK_Camera_Zin_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Camera_Zout = CInt(Keybinds_Root.Attribute("Panel_Camera_ZoomOut").Value)
            HK_Camera_Zout_Mod = Get_HKeyModID(HK_Camera_Zout)
            HK_Camera_Zout = HK_Camera_Zout - (HK_Camera_Zout_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Factions = CInt(Keybinds_Root.Attribute("Panel_Factions").Value)
            HK_Factions_Mod = Get_HKeyModID(HK_Factions)
            HK_Factions = HK_Factions - (HK_Factions_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Clock = CInt(Keybinds_Root.Attribute("Display_Clock").Value)
            HK_Clock_Mod = Get_HKeyModID(HK_Clock)
            HK_Clock = HK_Clock - (HK_Clock_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_NavSystems = CInt(Keybinds_Root.Attribute("Panel_NavSystems").Value)
            HK_NavSystems_Mod = Get_HKeyModID(HK_NavSystems)
            HK_NavSystems = HK_NavSystems - (HK_NavSystems_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_NavMarkets = CInt(Keybinds_Root.Attribute("Panel_NavMarkets").Value)
            HK_NavMarkets_Mod = Get_HKeyModID(HK_NavMarkets)
            HK_NavMarkets = HK_NavMarkets - (HK_NavMarkets_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_NavLocations = CInt(Keybinds_Root.Attribute("Panel_NavLocations").Value)
            HK_NavLocations_Mod = Get_HKeyModID(HK_NavLocations)
            HK_NavLocations = HK_NavLocations - (HK_NavLocations_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' Each Nav panel key follows the same key plus modifier times 1000 layout. A modifier
            ' of 0 means the stored number is the bare key value.
            HK_NavRegion = CInt(Keybinds_Root.Attribute("Panel_NavRegion").Value)
            HK_NavRegion_Mod = Get_HKeyModID(HK_NavRegion)
            HK_NavRegion = HK_NavRegion - (HK_NavRegion_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_NavLog = CInt(Keybinds_Root.Attribute("Panel_NavLog").Value)
            HK_NavLog_Mod = Get_HKeyModID(HK_NavLog)
            HK_NavLog = HK_NavLog - (HK_NavLog_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoCommander = CInt(Keybinds_Root.Attribute("Panel_PersoCommander").Value)
            HK_PersoCommander_Mod = Get_HKeyModID(HK_PersoCommander)
            HK_PersoCommander = HK_PersoCommander - (HK_PersoCommander_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoShip = CInt(Keybinds_Root.Attribute("Panel_PersoShip").Value)
            HK_PersoShip_Mod = Get_HKeyModID(HK_PersoShip)
            HK_PersoShip = HK_PersoShip - (HK_PersoShip_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoCredits = CInt(Keybinds_Root.Attribute("Panel_PersoCredits").Value)
            HK_PersoCredits_Mod = Get_HKeyModID(HK_PersoCredits)
            HK_PersoCredits = HK_PersoCredits - (HK_PersoCredits_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoCrew = CInt(Keybinds_Root.Attribute("Panel_PersoCrew").Value)
            HK_PersoCrew_Mod = Get_HKeyModID(HK_PersoCrew)
            HK_PersoCrew = HK_PersoCrew - (HK_PersoCrew_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoMissions = CInt(Keybinds_Root.Attribute("Panel_PersoMissions").Value)
            HK_PersoMissions_Mod = Get_HKeyModID(HK_PersoMissions)
            HK_PersoMissions = HK_PersoMissions - (HK_PersoMissions_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoBounties = CInt(Keybinds_Root.Attribute("Panel_PersoBounties").Value)
            HK_PersoBounties_Mod = Get_HKeyModID(HK_PersoBounties)
            HK_PersoBounties = HK_PersoBounties - (HK_PersoBounties_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoHangar = CInt(Keybinds_Root.Attribute("Panel_PersoHangar").Value)
            HK_PersoHangar_Mod = Get_HKeyModID(HK_PersoHangar)
            HK_PersoHangar = HK_PersoHangar - (HK_PersoHangar_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The five personal note keys map to Panel_PersoNote1 to Panel_PersoNote5 in the file,
            ' and Save_VELRELIN_config writes the same five names.
            HK_PersoNote1 = CInt(Keybinds_Root.Attribute("Panel_PersoNote1").Value)
            HK_PersoNote1_Mod = Get_HKeyModID(HK_PersoNote1)
            HK_PersoNote1 = HK_PersoNote1 - (HK_PersoNote1_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoNote2 = CInt(Keybinds_Root.Attribute("Panel_PersoNote2").Value)
            HK_PersoNote2_Mod = Get_HKeyModID(HK_PersoNote2)
            HK_PersoNote2 = HK_PersoNote2 - (HK_PersoNote2_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoNote3 = CInt(Keybinds_Root.Attribute("Panel_PersoNote3").Value)
            HK_PersoNote3_Mod = Get_HKeyModID(HK_PersoNote3)
            HK_PersoNote3 = HK_PersoNote3 - (HK_PersoNote3_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoNote4 = CInt(Keybinds_Root.Attribute("Panel_PersoNote4").Value)
            HK_PersoNote4_Mod = Get_HKeyModID(HK_PersoNote4)
            HK_PersoNote4 = HK_PersoNote4 - (HK_PersoNote4_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_PersoNote5 = CInt(Keybinds_Root.Attribute("Panel_PersoNote5").Value)
            HK_PersoNote5_Mod = Get_HKeyModID(HK_PersoNote5)
            HK_PersoNote5 = HK_PersoNote5 - (HK_PersoNote5_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Missions = CInt(Keybinds_Root.Attribute("Panel_Missions").Value)
            HK_Missions_Mod = Get_HKeyModID(HK_Missions)
            HK_Missions = HK_Missions - (HK_Missions_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Shopping = CInt(Keybinds_Root.Attribute("Panel_Shopping").Value)
            HK_Shopping_Mod = Get_HKeyModID(HK_Shopping)
            HK_Shopping = HK_Shopping - (HK_Shopping_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' This is the "EventLog" attribute of the Keybinds section. It is separate from the
            ' "EventLog" flag in VELRELIN_Settings.
            HK_ERLog = CInt(Keybinds_Root.Attribute("EventLog").Value)
            HK_ERLog_Mod = Get_HKeyModID(HK_ERLog)
            HK_ERLog = HK_ERLog - (HK_ERLog_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Minimap = CInt(Keybinds_Root.Attribute("Panel_Minimap").Value)
            HK_Minimap_Mod = Get_HKeyModID(HK_Minimap)
            HK_Minimap = HK_Minimap - (HK_Minimap_Mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            HK_Exit = CInt(Keybinds_Root.Attribute("ExitVELRELIN").Value)
            HK_Exit_mod = Get_HKeyModID(HK_Exit)
            HK_Exit = HK_Exit - (HK_Exit_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' ChangeHUD is the last hotkey read here, while Save_VELRELIN_config writes
            ' ExitVELRELIN last. Only the attribute names have to agree between the two methods.
            HK_ChangeHUD = CInt(Keybinds_Root.Attribute("ChangeHUD").Value)
            HK_ChangeHUD_mod = Get_HKeyModID(HK_ChangeHUD)
            HK_ChangeHUD = HK_ChangeHUD - (HK_ChangeHUD_mod * 1000)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The option flags below all come from Option_Settings. A missing element turns every
            ' one of them into a read error and keeps each global as it was.
            Show_Summary = CBool(OptionSettings_Root.Attribute("Summary_Visible").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Fade_Summary = CBool(OptionSettings_Root.Attribute("Summary_FadeInOut").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            NewSummaryPanel = CBool(OptionSettings_Root.Attribute("Summary_NewDesign").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' This must run after the hotkeys are read. Removing the summary button is only kept
            ' when HK_Summary is bound, since Keys.None is 0.
            RemoveSumBTN = CBool(OptionSettings_Root.Attribute("Summary_RemoveBTN").Value)
            If RemoveSumBTN = True And HK_Summary = Keys.None Then RemoveSumBTN = False
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' SortByID is read as an Integer, not a Boolean. A "True" or "False" in the file would
            ' fail CInt and count as a read error.
            SortByID = CInt(OptionSettings_Root.Attribute("Summary_SortByID").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            NoPlanetaries = CBool(OptionSettings_Root.Attribute("Summary_NoPlanetaries").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Show_Cargo = CBool(OptionSettings_Root.Attribute("Cargo_Visible").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' Removing the cargo button is only kept when HK_Cargo, read from "Panel_Credits", is
            ' bound.
            RemoveCargoBTN = CBool(OptionSettings_Root.Attribute("Cargo_RemoveBTN").Value)
            If RemoveCargoBTN = True And HK_Cargo = Keys.None Then RemoveCargoBTN = False
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Show_Waypoint = CBool(OptionSettings_Root.Attribute("Waypoints_Visible").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            RemoveWaypointBTN = CBool(OptionSettings_Root.Attribute("Waypoints_RemoveBTN").Value)
            ' Removing the waypoint button is only kept when HK_Waypoints is non-zero.
            If RemoveWaypointBTN = True And HK_Waypoints = 0 Then RemoveWaypointBTN = False
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Show_Clock = CBool(OptionSettings_Root.Attribute("Clock_Visible").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' Clock_Format and Clock_Type are numeric codes read with CInt. Their meanings are
            ' interpreted outside this module, and no range is checked here.
            Clock_Format = CInt(OptionSettings_Root.Attribute("Clock_Format").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Clock_Type = CInt(OptionSettings_Root.Attribute("Clock_Type").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' Clock_Always is stored into ClockVisible, while Clock_Visible goes into Show_Clock.
            ' Save_VELRELIN_config keeps the same pairing.
            ClockVisible = CBool(OptionSettings_Root.Attribute("Clock_Always").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Show_ToolTips = CBool(OptionSettings_Root.Attribute("Tooltips_Visible").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Color_Nav = CBool(OptionSettings_Root.Attribute("Navigation_Colored").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' When this attribute is missing or invalid, the service is switched on if an EDMC
            ' install was found above, and otherwise left as it was.
            EDMC.ServiceActivated = CBool(OptionSettings_Root.Attribute("EDMC_ServiceActivated").Value)
        Catch ex As Exception
            If EDMC.InstallPathfound = True Then
                EDMC.ServiceActivated = True
            End If
            ConfigRead_error = True
        End Try

        Try
            EDMC.AutoConnect = CBool(OptionSettings_Root.Attribute("EDMC_AutoConnect").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EDMC.SendDataToEDDN = CBool(OptionSettings_Root.Attribute("EDMC_to_EDDN").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EDMC.Data_HangarEnabled = CBool(OptionSettings_Root.Attribute("EDMC_HangarData").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EDMC.Data_MarketCommoditiesEnabled = CBool(OptionSettings_Root.Attribute("EDMC_CommodityData").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EDMC.Data_MarketOutfittingEnabled = CBool(OptionSettings_Root.Attribute("EDMC_OutfittingData").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EDMC.Data_MarketShipyardEnabled = CBool(OptionSettings_Root.Attribute("EDMC_ShipyardData").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EDMC.Data_PlayerEnabled = CBool(OptionSettings_Root.Attribute("EDMC_PlayerData").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EDMC.Data_ShipInfoEnabled = CBool(OptionSettings_Root.Attribute("EDMC_ShipData").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' TryCDec returns 0 for text it cannot parse. A bad LastRelayDownload therefore reads
            ' as 0 without setting the error flag, and only a missing attribute or section sets
            ' it.
            LastRelayDownload = TryCDec(OptionSettings_Root.Attribute("LastRelayDownload").Value, 0)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            EventReporter = CBool(OptionSettings_Root.Attribute("EventReporter").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' ER_Delay is read with CInt and no lower bound. Whatever whole number is stored
            ' becomes the reporter delay.
            ER_Delay = CInt(OptionSettings_Root.Attribute("EventReporterDelay").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' EventReporter_SetID runs only when the stored ID parsed. A bad value leaves the
            ' previous ID in place and skips the call.
            EventReporterID = CDec(OptionSettings_Root.Attribute("EventReporterIDs").Value)
            EventReporter_SetID()
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Auto_Cam = CBool(OptionSettings_Root.Attribute("Auto_Camera").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Auto_ScanProtocol = CBool(OptionSettings_Root.Attribute("Auto_ScanProtocol").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Show_Minimap = CBool(OptionSettings_Root.Attribute("Minimap_Visible").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            AutoHide_UI = CBool(OptionSettings_Root.Attribute("AutoHide_UI").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ExportStars2ED = CBool(OptionSettings_Root.Attribute("ExportStarsToED").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' If the file came from another version, Quickstart is held False until the end of
            ' this method. A save triggered by a read error therefore writes False, while ReQuick
            ' restores True in memory afterwards.
            Quickstart = CBool(OptionSettings_Root.Attribute("VELRELINQuickstart").Value)
            If Quickstart = True Then
                ' txt_installed is the version read earlier in this method. An unreadable version
                ' leaves it empty, which differs from any non-empty VersionNr, so Quickstart is
                ' held back in that case too.
                If Not txt_installed = VersionNr Then
                    Quickstart = False
                    ' ReQuick is module-level, so it stays set until the end of this method. There
                    ' the flag is cleared again and Quickstart is restored.
                    ReQuick = True
                End If
            End If
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Overlap = CBool(OptionSettings_Root.Attribute("MultiPanelDisplay").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' This depends on rescale_error from the monitor reads above. Free placement is
            ' dropped whenever the monitor setup was corrected.
            FreePanelPos = CBool(OptionSettings_Root.Attribute("FreePanelPlacement").Value)
            If rescale_error Then FreePanelPos = False
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            UIButtonsRemoval = CBool(OptionSettings_Root.Attribute("UIButtonsRemoval").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            AutoLog = CBool(OptionSettings_Root.Attribute("AutoLog").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            PanelAnimationOff = CBool(OptionSettings_Root.Attribute("PanelAnimationOff").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ManualFocus = CBool(OptionSettings_Root.Attribute("ManualFocus").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShowLocNames = CBool(OptionSettings_Root.Attribute("Show_LocationNames").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' ShowLocFilter is an Integer code from the LocationFilter attribute, separate from
            ' the Boolean Show_LocationNames read just above.
            ShowLocFilter = CInt(OptionSettings_Root.Attribute("LocationFilter").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The range and distance filters use CLng. Numbers beyond the Long range throw and
            ' keep the previous value, while fractional text is rounded.
            Search_FinderRange = CLng(FilterSettings_Root.Attribute("Search_FinderRange").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Search_PlannerRange = CLng(FilterSettings_Root.Attribute("Search_PlannerRange").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Station2Station = CLng(FilterSettings_Root.Attribute("StationToStation").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Distance2Star = CLng(FilterSettings_Root.Attribute("DistanceToStar").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' Each allegiance flag is independent, so any combination of the five can be stored,
            ' including all of them False.
            All_Ana = CBool(FilterSettings_Root.Attribute("Allegiance_Anarchy").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            All_All = CBool(FilterSettings_Root.Attribute("Allegiance_Alliance").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            All_Emp = CBool(FilterSettings_Root.Attribute("Allegiance_Empire").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            All_Fed = CBool(FilterSettings_Root.Attribute("Allegiance_Federation").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            All_Ind = CBool(FilterSettings_Root.Attribute("Allegiance_Independent").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The three pad-size flags are read separately, in the same way as the allegiance
            ' flags, and no rule here requires at least one to be True.
            Pad_sml = CBool(FilterSettings_Root.Attribute("Padsize_Small").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Pad_med = CBool(FilterSettings_Root.Attribute("Padsize_Medium").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Pad_lrg = CBool(FilterSettings_Root.Attribute("Padsize_Large").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' ProfitPerUnit and ProfitPerRoute are Long reads. Data_Age below is an Integer read,
            ' so it has the narrower range.
            PUnit = CLng(FilterSettings_Root.Attribute("ProfitPerUnit").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            PRoute = CLng(FilterSettings_Root.Attribute("ProfitPerRoute").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            PAge = CInt(FilterSettings_Root.Attribute("Data_Age").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            PStock = CLng(FilterSettings_Root.Attribute("Stock_Minimum").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The Space and Planetary flags are read in the opposite order to the one
            ' Save_VELRELIN_config writes them in. That causes no problem, because lookup is by
            ' name.
            FSpace = CBool(FilterSettings_Root.Attribute("Space").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            FPlanetary = CBool(FilterSettings_Root.Attribute("Planetary").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Filter_Contraband = CBool(FilterSettings_Root.Attribute("Contraband").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Filter_Salvage = CBool(FilterSettings_Root.Attribute("Salvage").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Filter_MiningResources = CBool(FilterSettings_Root.Attribute("Mining").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            AutoSelect_Commodities = CBool(FilterSettings_Root.Attribute("AutoSelectCommodities").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' TextToList is the counterpart of ListToText in Save_VELRELIN_config. This list must be
            ' read before the auto-destination commodity filter, which depends on it.
            Manual_Commodities = TextToList(FilterSettings_Root.Attribute("ManualCommodities").Value)
        Catch ex As Exception
            ' A failed list read leaves Manual_Commodities as it was before this call. The
            ' auto-destination commodity check further down then tests that older list.
            ConfigRead_error = True
        End Try

        Try
            Security_Anarchy = CBool(FilterSettings_Root.Attribute("Security_Anarchy").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Security_Low = CBool(FilterSettings_Root.Attribute("Security_Low").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Security_Medium = CBool(FilterSettings_Root.Attribute("Security_Medium").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            Security_High = CBool(FilterSettings_Root.Attribute("Security_High").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The AD_Active flag and each filter field have their own Try blocks. A bad filter
            ' value never disables the destination feature itself.
            ShipDestination.Enabled = CBool(AutoDestinationSettings_Root.Attribute("AD_Active").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The auto-destination pad size, allegiance, location and security fields are single
            ' numbers read with CLng. They do not use the separate Boolean flags of
            ' Filter_Settings.
            ShipDestination.Filter.PadSize = CLng(AutoDestinationSettings_Root.Attribute("AD_Padsize").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.DistanceLS = CLng(AutoDestinationSettings_Root.Attribute("AD_DistanceToStar").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Allegiance = CLng(AutoDestinationSettings_Root.Attribute("AD_Allegiance").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Location = CLng(AutoDestinationSettings_Root.Attribute("AD_Location").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Stock = CInt(AutoDestinationSettings_Root.Attribute("AD_Stock").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Profit = CInt(AutoDestinationSettings_Root.Attribute("AD_Profit").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Discount = CInt(AutoDestinationSettings_Root.Attribute("AD_Discount").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Security = CLng(AutoDestinationSettings_Root.Attribute("AD_Security").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' AD_Economies, plural in the file, fills the Economy field. AD_Factions fills
            ' Faction, and Save_VELRELIN_config uses the same pairs.
            ShipDestination.Filter.Economy = CInt(AutoDestinationSettings_Root.Attribute("AD_Economies").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Missions = CBool(AutoDestinationSettings_Root.Attribute("AD_Missions").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Explorations = CBool(AutoDestinationSettings_Root.Attribute("AD_Exploration").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ShipDestination.Filter.Faction = CInt(AutoDestinationSettings_Root.Attribute("AD_Factions").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The commodity filter is kept only when it is enabled and the manual list is
            ' non-empty, and then it shares that list. Every other case turns it off and counts as
            ' a read error, so the file is rewritten.
            ShipDestination.Filter.Commodities = CBool(AutoDestinationSettings_Root.Attribute("AD_Commodities").Value)
            ' The Count check depends on Manual_Commodities from the Filter_Settings block above.
            ' For example, AD_Commodities "True" with an empty list ends as False and triggers a
            ' rewrite.
            If ShipDestination.Filter.Commodities = True And Manual_Commodities.Count > 0 Then
                ShipDestination.Filter.CommodityList = Manual_Commodities
            Else
                ShipDestination.Filter.Commodities = False
                ConfigRead_error = True
            End If
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ClassicUI = CBool(UISettings_Root.Attribute("ClassicUI").Value)
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            ' The button texts are taken exactly as stored. They are only checked, as a set, after
            ' all twelve slots have been read.
            CommandButtons(0) = UISettings_Root.Attribute("Button1").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(1) = UISettings_Root.Attribute("Button2").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(2) = UISettings_Root.Attribute("Button3").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(3) = UISettings_Root.Attribute("Button4").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(4) = UISettings_Root.Attribute("Button5").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(5) = UISettings_Root.Attribute("Button6").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(6) = UISettings_Root.Attribute("Button7").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(7) = UISettings_Root.Attribute("Button8").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(8) = UISettings_Root.Attribute("Button9").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(9) = UISettings_Root.Attribute("Button10").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(10) = UISettings_Root.Attribute("Button11").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        Try
            CommandButtons(11) = UISettings_Root.Attribute("Button12").Value
        Catch ex As Exception
            ConfigRead_error = True
        End Try

        ' Every slot must hold one of the twelve known panel names. A single unknown or empty
        ' entry resets all twelve to the default order and ends the check. Duplicate valid names
        ' are not checked and stay as they are.
        For i = 0 To 11
            ' The comparisons below are exact and case-sensitive. For example, "Control" or "
            ' CONTROL" in any slot counts as unknown and resets the whole order.
            UIBTN_E = False
            If CommandButtons(i) = "CONTROL" Then UIBTN_E = True
            If CommandButtons(i) = "DATABASE" Then UIBTN_E = True
            If CommandButtons(i) = "CARTOGRAPHY" Then UIBTN_E = True
            If CommandButtons(i) = "NAVIGATION" Then UIBTN_E = True
            If CommandButtons(i) = "FACTIONS" Then UIBTN_E = True
            If CommandButtons(i) = "PERSONAL" Then UIBTN_E = True
            If CommandButtons(i) = "NOTES" Then UIBTN_E = True
            If CommandButtons(i) = "COMMODITIES" Then UIBTN_E = True
            If CommandButtons(i) = "ROUTES" Then UIBTN_E = True
            If CommandButtons(i) = "MINIMAP" Then UIBTN_E = True
            If CommandButtons(i) = "MISSIONS" Then UIBTN_E = True
            If CommandButtons(i) = "SHOPPING" Then UIBTN_E = True
            ' The reset does not set ConfigRead_error. A corrected order reaches the file only if
            ' some other read error, or a later save, causes a rewrite.
            If UIBTN_E = False Then
                CommandButtons(0) = "CONTROL"
                CommandButtons(1) = "DATABASE"
                CommandButtons(2) = "CARTOGRAPHY"
                CommandButtons(3) = "NAVIGATION"
                CommandButtons(4) = "FACTIONS"
                CommandButtons(5) = "PERSONAL"
                CommandButtons(6) = "NOTES"
                CommandButtons(7) = "COMMODITIES"
                CommandButtons(8) = "ROUTES"
                CommandButtons(9) = "MINIMAP"
                CommandButtons(10) = "MISSIONS"
                CommandButtons(11) = "SHOPPING"
                ' Leaving the loop here is enough, because every slot now holds a known name and
                ' later slots need no further check.
                Exit For
            End If
        Next i

        ' Rewriting adds any missing attributes and replaces unreadable ones with the values now
        ' in memory. This includes the corrected paths and defaults set above.
        If ConfigRead_error = True Then
            ' This also runs when the only problem was the auto-destination commodity filter being
            ' switched off, because that path sets ConfigRead_error as well.
            Save_VELRELIN_config()
        End If

        ' This runs after the save above, so only the file carries the temporary False. In memory,
        ' Quickstart ends up True again.
        If ReQuick = True Then
            ' ReQuick is cleared so that a later call starts clean, even though the field's
            ' initializer only runs once.
            ReQuick = False
            Quickstart = True
        End If

    End Sub

    ''' <summary>
    ''' Writes every global back to VELRELIN.config as XML text, replacing the whole file. The attribute
    ''' names must match those in Read_VELRELIN_config, or the next read reports an error and rewrites
    ''' the file again.
    ''' </summary>
    Public Sub Save_VELRELIN_config()
        ' Colours are saved as the signed ARGB integer that Color.FromArgb reads back.
        Dim VELRELINColor_bytes As Integer = VELRELIN_Color.ToArgb
        ' Each colour is turned into its integer form before the writer opens, so the write
        ' section only has to concatenate numbers.
        Dim VELRELINColor_Dark_bytes As Integer = VELRELIN_Color_Dark.ToArgb
        Dim NavColorVisited_bytes As Integer = NavColorVisited.ToArgb
        Dim NavColorScanned_bytes As Integer = NavColorScanned.ToArgb
        Dim NavColorExplored_bytes As Integer = NavColorExplored.ToArgb

        ' VELRELIN_Launch_Completed is True only for saves made after VELRELIN_start has been cleared.
        Dim Run_Completed As Boolean = Not VELRELIN_start

        Try
            ' A StreamWriter opened with just a path truncates any existing file and writes UTF-8.
            ' The Using block flushes and closes it, even when a write in between throws.
            Using writer As StreamWriter = New StreamWriter(AppPath & "\VELRELIN.config")

                ' Read_VELRELIN_config only uses document.Root and never checks this root name.
                ' What it does depend on are the six section names written below.
                writer.WriteLine("<VELRELIN_Configuration>")
                writer.WriteLine("   <Path_Settings")
                ' The database folder is always written as AppPath & "\DB", whatever DatabasePath
                ' currently holds.
                writer.WriteLine("      Database=" & """" & System.Security.SecurityElement.Escape(AppPath & "\DB") & """")
                ' SecurityElement.Escape turns characters such as &, <, > and quotes in folder
                ' names into XML entities. XDocument.Load decodes them back into the original path
                ' text.
                writer.WriteLine("      GamePath=" & """" & System.Security.SecurityElement.Escape(Game_Path) & """")
                writer.WriteLine("      EDMCPath=" & """" & System.Security.SecurityElement.Escape(EDMC.InstallPath) & """")
                writer.WriteLine("      JournalPath=" & """" & System.Security.SecurityElement.Escape(SGPath) & """")
                writer.WriteLine("      NetLogPath=" & """" & System.Security.SecurityElement.Escape(NetLog_Path) & """")
                writer.WriteLine("      EDConfigPath=" & """" & System.Security.SecurityElement.Escape(AppLocalPath) & """")
                writer.WriteLine("      CartographyPicturePath=" & """" & System.Security.SecurityElement.Escape(CartoPicsPath) & """")
                writer.WriteLine("      EDSM_URL=" & """" & EDSM_URL & """")
                ' Each section is written as one element with no content. Its attributes span
                ' several lines before the closing > and the explicit end tag, which XML allows.
                writer.WriteLine("   >")
                writer.WriteLine("   </Path_Settings>")
                writer.WriteLine("")
                writer.WriteLine("   <VELRELIN_Settings")
                ' The running VersionNr is written, not the VELRELIN_Version that was read. After one
                ' save, the file counts as belonging to this version.
                writer.WriteLine("      VELRELIN_Version=" & """" & VersionNr & """")
                ' DB_Version carries DB_Schema, and VELRELIN_Launch_Completed below is also
                ' written here. Read_VELRELIN_config reads neither of these attributes back.
                writer.WriteLine("      DB_Version=" & """" & DB_Schema & """")
                ' Booleans are written as "True" or "False", which CBool reads back.
                writer.WriteLine("      Status=" & """" & Player.Donated & """")
                writer.WriteLine("      VELRELIN_Language=" & """" & VELRELIN_LanguageID & """")
                ' For example, fully opaque pure red is written as -65536, the signed Integer that
                ' ToArgb returns for alpha 255, red 255 and zero green and blue.
                writer.WriteLine("      Primary_Color=" & """" & VELRELINColor_bytes & """")
                writer.WriteLine("      Secondary_Color=" & """" & VELRELINColor_Dark_bytes & """")
                writer.WriteLine("      NavColor_Visited=" & """" & NavColorVisited_bytes & """")
                writer.WriteLine("      NavColor_Scanned=" & """" & NavColorScanned_bytes & """")
                writer.WriteLine("      NavColor_Explored=" & """" & NavColorExplored_bytes & """")
                ' Only the font name is stored. Read_VELRELIN_config always rebuilds the font at
                ' size 12, so any other size in memory is not saved.
                writer.WriteLine("      Font=" & """" & VELRELIN_Font_txt & """")
                writer.WriteLine("      Backup=" & """" & Backup & """")
                writer.WriteLine("      SoundFX=" & """" & SoundOn & """")
                writer.WriteLine("      Volume=" & """" & VolLevel & """")
                writer.WriteLine("      Text2Speech=" & """" & Text2Speech & """")
                ' MultiMonitor and MonitorID are written as they stand after the corrections in
                ' Read_VELRELIN_config. A single-monitor fix is therefore saved as False and 0.
                writer.WriteLine("      MultiMonitor=" & """" & MultiMonitor & """")
                writer.WriteLine("      MonitorID=" & """" & MonitorID & """")
                writer.WriteLine("      LastRescanJournal=" & """" & LastFileScanned & """")
                writer.WriteLine("      VELRELIN_Launch_Completed=" & """" & Run_Completed & """")
                ' The Decimal modifiers become text through plain concatenation and are read back
                ' with TryCDec, which turns unreadable text into 0 and then 0.7.
                writer.WriteLine("      StarScanModifier=" & """" & StarScanMod & """")
                writer.WriteLine("      PlanetScanModifier=" & """" & PlanetScanMod & """")
                writer.WriteLine("      HUD_Size=" & """" & HUD_Size & """")
                writer.WriteLine("      ClipboardBTNs=" & """" & Show_ClipBTNs & """")
                writer.WriteLine("      EventLog=" & """" & EventLog & """")
                writer.WriteLine("      RelayLog=" & """" & RelayLog & """")
                writer.WriteLine("      RelayDynamicCores=" & """" & DynamicCores & """")
                writer.WriteLine("   >")
                writer.WriteLine("   </VELRELIN_Settings>")
                writer.WriteLine("")
                writer.WriteLine("   <Keybinds")
                ' Key and modifier are recombined as key + modifier * 1000, the inverse of the
                ' split in Read_VELRELIN_config.
                writer.WriteLine("      VELRELIN_Hide=" & """" & HK_Hide + (HK_Hide_Mod * 1000) & """")
                writer.WriteLine("      VELRELIN_Focus=" & """" & HK_Focus + (HK_Focus_mod * 1000) & """")
                writer.WriteLine("      Connect_EDMC=" & """" & HK_EDMC + (HK_EDMC_Mod * 1000) & """")
                writer.WriteLine("      Panel_Cartography=" & """" & HK_Cartography + (HK_Cartography_mod * 1000) & """")
                writer.WriteLine("      Panel_Database=" & """" & HK_Database + (HK_Database_Mod * 1000) & """")
                writer.WriteLine("      Panel_ScanProtocol=" & """" & HK_ScanProt + (HK_ScanProt_mod * 1000) & """")
                writer.WriteLine("      Panel_Commodity=" & """" & HK_Commodity + (HK_Commodity_Mod * 1000) & """")
                writer.WriteLine("      Panel_Credits=" & """" & HK_Cargo + (HK_Cargo_Mod * 1000) & """")
                writer.WriteLine("      Panel_Route_Finder=" & """" & HK_Finder + (HK_Finder_Mod * 1000) & """")
                writer.WriteLine("      Panel_Navigation=" & """" & HK_Navigation + (HK_Navigation_Mod * 1000) & """")
                writer.WriteLine("      Panel_Options=" & """" & HK_Options + (HK_Options_Mod * 1000) & """")
                writer.WriteLine("      Panel_Personal=" & """" & HK_Personal + (HK_Personal_Mod * 1000) & """")
                writer.WriteLine("      Panel_Route_Planner=" & """" & HK_Planner + (HK_Planner_Mod * 1000) & """")
                writer.WriteLine("      Panel_Summary=" & """" & HK_Summary + (HK_Summary_Mod * 1000) & """")
                writer.WriteLine("      Panel_Trade=" & """" & HK_Trade + (HK_Trade_Mod * 1000) & """")
                writer.WriteLine("      Panel_Waypoints=" & """" & HK_Waypoints + (HK_Waypoints_Mod * 1000) & """")
                writer.WriteLine("      Panel_Bookmarks=" & """" & HK_Bookmarks + (HK_Bookmarks_mod * 1000) & """")
                writer.WriteLine("      Panel_Favorites=" & """" & HK_Favorites + (HK_Favorites_mod * 1000) & """")
                writer.WriteLine("      Panel_Notes=" & """" & HK_Notes + (HK_Notes_mod * 1000) & """")
                writer.WriteLine("      Panel_Camera=" & """" & HK_Camera + (HK_Camera_Mod * 1000) & """")
                writer.WriteLine("      Panel_Camera_ZoomIn=" & """" & HK_Camera_Zin + (HK_Camera_Zin_Mod * 1000) & """")
                writer.WriteLine("      Panel_Camera_ZoomOut=" & """" & HK_Camera_Zout + (HK_Camera_Zout_Mod * 1000) & """")
                writer.WriteLine("      Panel_Camera_Picture=" & """" & HK_Camera_Picture + (HK_Camera_Picture_mod * 1000) & """")
                writer.WriteLine("      Panel_Factions=" & """" & HK_Factions + (HK_Factions_Mod * 1000) & """")
                writer.WriteLine("      Display_Clock=" & """" & HK_Clock + (HK_Clock_Mod * 1000) & """")
                writer.WriteLine("      Panel_NavSystems=" & """" & HK_NavSystems + (HK_NavSystems_Mod * 1000) & """")
                writer.WriteLine("      Panel_NavMarkets=" & """" & HK_NavMarkets + (HK_NavMarkets_Mod * 1000) & """")
                writer.WriteLine("      Panel_NavLocations=" & """" & HK_NavLocations + (HK_NavLocations_Mod * 1000) & """")
                writer.WriteLine("      Panel_NavRegion=" & """" & HK_NavRegion + (HK_NavRegion_Mod * 1000) & """")
                writer.WriteLine("      Panel_NavLog=" & """" & HK_NavLog + (HK_NavLog_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoCommander=" & """" & HK_PersoCommander + (HK_PersoCommander_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoShip=" & """" & HK_PersoShip + (HK_PersoShip_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoCredits=" & """" & HK_PersoCredits + (HK_PersoCredits_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoCrew=" & """" & HK_PersoCrew + (HK_PersoCrew_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoMissions=" & """" & HK_PersoMissions + (HK_PersoMissions_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoBounties=" & """" & HK_PersoBounties + (HK_PersoBounties_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoHangar=" & """" & HK_PersoHangar + (HK_PersoHangar_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoNote1=" & """" & HK_PersoNote1 + (HK_PersoNote1_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoNote2=" & """" & HK_PersoNote2 + (HK_PersoNote2_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoNote3=" & """" & HK_PersoNote3 + (HK_PersoNote3_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoNote4=" & """" & HK_PersoNote4 + (HK_PersoNote4_Mod * 1000) & """")
                writer.WriteLine("      Panel_PersoNote5=" & """" & HK_PersoNote5 + (HK_PersoNote5_Mod * 1000) & """")
                writer.WriteLine("      Panel_Missions=" & """" & HK_Missions + (HK_Missions_Mod * 1000) & """")
                writer.WriteLine("      Panel_Shopping=" & """" & HK_Shopping + (HK_Shopping_Mod * 1000) & """")
                writer.WriteLine("      Panel_Minimap=" & """" & HK_Minimap + (HK_Minimap_Mod * 1000) & """")
                writer.WriteLine("      EventLog=" & """" & HK_ERLog + (HK_ERLog_Mod * 1000) & """")
                writer.WriteLine("      ChangeHUD=" & """" & HK_ChangeHUD + (HK_ChangeHUD_mod * 1000) & """")
                writer.WriteLine("      ExitVELRELIN=" & """" & HK_Exit + (HK_Exit_mod * 1000) & """")
                writer.WriteLine("   >")
                writer.WriteLine("   </Keybinds>")
                writer.WriteLine("")
                writer.WriteLine("   <Option_Settings")
                writer.WriteLine("      Summary_Visible=" & """" & Show_Summary & """")
                writer.WriteLine("      Summary_FadeInOut=" & """" & Fade_Summary & """")
                writer.WriteLine("      Summary_NewDesign=" & """" & NewSummaryPanel & """")
                ' RemoveSumBTN is written after the correction in Read_VELRELIN_config. A button
                ' removal without a bound summary hotkey is therefore stored as False.
                writer.WriteLine("      Summary_RemoveBTN=" & """" & RemoveSumBTN & """")
                writer.WriteLine("      Summary_SortByID=" & """" & SortByID & """")
                writer.WriteLine("      Summary_NoPlanetaries=" & """" & NoPlanetaries & """")
                writer.WriteLine("      Cargo_Visible=" & """" & Show_Cargo & """")
                writer.WriteLine("      Cargo_RemoveBTN=" & """" & RemoveCargoBTN & """")
                writer.WriteLine("      Waypoints_Visible=" & """" & Show_Waypoint & """")
                writer.WriteLine("      Waypoints_RemoveBTN=" & """" & RemoveWaypointBTN & """")
                writer.WriteLine("      EventReporter=" & """" & EventReporter & """")
                writer.WriteLine("      EventReporterDelay=" & """" & ER_Delay & """")
                ' EventReporterID is read back with CDec, not TryCDec, so text that fails to parse
                ' there counts as a read error instead of turning into 0.
                writer.WriteLine("      EventReporterIDs=" & """" & EventReporterID & """")
                writer.WriteLine("      Clock_Visible=" & """" & Show_Clock & """")
                writer.WriteLine("      Clock_Format=" & """" & Clock_Format & """")
                writer.WriteLine("      Clock_Type=" & """" & Clock_Type & """")
                writer.WriteLine("      Clock_Always=" & """" & ClockVisible & """")
                writer.WriteLine("      Tooltips_Visible=" & """" & Show_ToolTips & """")
                writer.WriteLine("      Navigation_Colored=" & """" & Color_Nav & """")
                writer.WriteLine("      EDMC_ServiceActivated=" & """" & EDMC.ServiceActivated & """")
                writer.WriteLine("      EDMC_AutoConnect=" & """" & EDMC.AutoConnect & """")
                writer.WriteLine("      EDMC_to_EDDN=" & """" & EDMC.SendDataToEDDN & """")
                writer.WriteLine("      EDMC_HangarData=" & """" & EDMC.Data_HangarEnabled & """")
                writer.WriteLine("      EDMC_CommodityData=" & """" & EDMC.Data_MarketCommoditiesEnabled & """")
                writer.WriteLine("      EDMC_OutfittingData=" & """" & EDMC.Data_MarketOutfittingEnabled & """")
                writer.WriteLine("      EDMC_ShipyardData=" & """" & EDMC.Data_MarketShipyardEnabled & """")
                writer.WriteLine("      EDMC_PlayerData=" & """" & EDMC.Data_PlayerEnabled & """")
                writer.WriteLine("      EDMC_ShipData=" & """" & EDMC.Data_ShipInfoEnabled & """")
                ' LastRelayDownload is written with ToString, and TryCDec reads it back. An
                ' unparsable value on read becomes 0 rather than an error.
                writer.WriteLine("      LastRelayDownload=" & """" & LastRelayDownload.ToString & """")
                writer.WriteLine("      Auto_Camera=" & """" & Auto_Cam & """")
                writer.WriteLine("      Auto_ScanProtocol=" & """" & Auto_ScanProtocol & """")
                writer.WriteLine("      Minimap_Visible=" & """" & Show_Minimap & """")
                writer.WriteLine("      AutoHide_UI=" & """" & AutoHide_UI & """")
                writer.WriteLine("      ExportStarsToED=" & """" & ExportStars2ED & """")
                writer.WriteLine("      VELRELINQuickstart=" & """" & Quickstart & """")
                writer.WriteLine("      MultiPanelDisplay=" & """" & Overlap & """")
                ' FreePanelPos is saved after Read_VELRELIN_config has cleared it for a corrected
                ' monitor setup. A monitor fix therefore also turns free placement off in the
                ' file.
                writer.WriteLine("      FreePanelPlacement=" & """" & FreePanelPos & """")
                writer.WriteLine("      UIButtonsRemoval=" & """" & UIButtonsRemoval & """")
                writer.WriteLine("      AutoLog=" & """" & AutoLog & """")
                writer.WriteLine("      PanelAnimationOff=" & """" & PanelAnimationOff & """")
                writer.WriteLine("      ManualFocus=" & """" & ManualFocus & """")
                writer.WriteLine("      Show_LocationNames=" & """" & ShowLocNames & """")
                writer.WriteLine("      LocationFilter=" & """" & ShowLocFilter & """")
                writer.WriteLine("   >")
                writer.WriteLine("   </Option_Settings>")
                writer.WriteLine("")
                writer.WriteLine("   <Filter_Settings")
                writer.WriteLine("      Search_FinderRange=" & """" & Search_FinderRange & """")
                writer.WriteLine("      Search_PlannerRange=" & """" & Search_PlannerRange & """")
                writer.WriteLine("      StationToStation=" & """" & Station2Station & """")
                writer.WriteLine("      DistanceToStar=" & """" & Distance2Star & """")
                writer.WriteLine("      Allegiance_Anarchy=" & """" & All_Ana & """")
                writer.WriteLine("      Allegiance_Alliance=" & """" & All_All & """")
                writer.WriteLine("      Allegiance_Empire=" & """" & All_Emp & """")
                writer.WriteLine("      Allegiance_Federation=" & """" & All_Fed & """")
                writer.WriteLine("      Allegiance_Independent=" & """" & All_Ind & """")
                writer.WriteLine("      Padsize_Small=" & """" & Pad_sml & """")
                writer.WriteLine("      Padsize_Medium=" & """" & Pad_med & """")
                writer.WriteLine("      Padsize_Large=" & """" & Pad_lrg & """")
                writer.WriteLine("      ProfitPerUnit=" & """" & PUnit & """")
                writer.WriteLine("      ProfitPerRoute=" & """" & PRoute & """")
                writer.WriteLine("      Data_Age=" & """" & PAge & """")
                writer.WriteLine("      Stock_Minimum=" & """" & PStock & """")
                writer.WriteLine("      Planetary=" & """" & FPlanetary & """")
                writer.WriteLine("      Space=" & """" & FSpace & """")
                writer.WriteLine("      Contraband=" & """" & Filter_Contraband & """")
                writer.WriteLine("      Salvage=" & """" & Filter_Salvage & """")
                writer.WriteLine("      Mining=" & """" & Filter_MiningResources & """")
                writer.WriteLine("      AutoSelectCommodities=" & """" & AutoSelect_Commodities & """")
                ' ListToText must produce text that TextToList can parse back into the same list.
                writer.WriteLine("      ManualCommodities=" & """" & ListToText(Manual_Commodities) & """")
                writer.WriteLine("      Security_Anarchy=" & """" & Security_Anarchy & """")
                writer.WriteLine("      Security_Low=" & """" & Security_Low & """")
                writer.WriteLine("      Security_Medium=" & """" & Security_Medium & """")
                writer.WriteLine("      Security_High=" & """" & Security_High & """")
                writer.WriteLine("   >")
                writer.WriteLine("   </Filter_Settings>")
                writer.WriteLine("")
                writer.WriteLine("   <Auto_Destination_Settings")
                ' These values come straight from ShipDestination, including a commodity flag that
                ' Read_VELRELIN_config may have switched off because the manual list was empty.
                writer.WriteLine("      AD_Active=" & """" & ShipDestination.Enabled & """")
                writer.WriteLine("      AD_Padsize=" & """" & ShipDestination.Filter.PadSize & """")
                writer.WriteLine("      AD_DistanceToStar=" & """" & ShipDestination.Filter.DistanceLS & """")
                writer.WriteLine("      AD_Allegiance=" & """" & ShipDestination.Filter.Allegiance & """")
                writer.WriteLine("      AD_Location=" & """" & ShipDestination.Filter.Location & """")
                writer.WriteLine("      AD_Stock=" & """" & ShipDestination.Filter.Stock & """")
                writer.WriteLine("      AD_Profit=" & """" & ShipDestination.Filter.Profit & """")
                writer.WriteLine("      AD_Discount=" & """" & ShipDestination.Filter.Discount & """")
                writer.WriteLine("      AD_Security=" & """" & ShipDestination.Filter.Security & """")
                writer.WriteLine("      AD_Economies=" & """" & ShipDestination.Filter.Economy & """")
                writer.WriteLine("      AD_Missions=" & """" & ShipDestination.Filter.Missions & """")
                writer.WriteLine("      AD_Exploration=" & """" & ShipDestination.Filter.Explorations & """")
                writer.WriteLine("      AD_Factions=" & """" & ShipDestination.Filter.Faction & """")
                ' Only the Boolean flag is stored for the commodity filter. Its list is rebuilt
                ' from ManualCommodities on read, so saving that list is what keeps the filter's
                ' contents.
                writer.WriteLine("      AD_Commodities=" & """" & ShipDestination.Filter.Commodities & """")
                writer.WriteLine("   >")
                writer.WriteLine("   </Auto_Destination_Settings>")
                writer.WriteLine("")
                writer.WriteLine("   <UI_Settings")
                writer.WriteLine("      ClassicUI=" & """" & ClassicUI & """")
                ' Slots are written in index order, from Button1 for index 0 to Button12 for index
                ' 11, the same mapping Read_VELRELIN_config uses.
                writer.WriteLine("      Button1=" & """" & CommandButtons(0) & """")
                writer.WriteLine("      Button2=" & """" & CommandButtons(1) & """")
                writer.WriteLine("      Button3=" & """" & CommandButtons(2) & """")
                writer.WriteLine("      Button4=" & """" & CommandButtons(3) & """")
                writer.WriteLine("      Button5=" & """" & CommandButtons(4) & """")
                writer.WriteLine("      Button6=" & """" & CommandButtons(5) & """")
                writer.WriteLine("      Button7=" & """" & CommandButtons(6) & """")
                writer.WriteLine("      Button8=" & """" & CommandButtons(7) & """")
                writer.WriteLine("      Button9=" & """" & CommandButtons(8) & """")
                writer.WriteLine("      Button10=" & """" & CommandButtons(9) & """")
                writer.WriteLine("      Button11=" & """" & CommandButtons(10) & """")
                writer.WriteLine("      Button12=" & """" & CommandButtons(11) & """")
                writer.WriteLine("   >")
                writer.WriteLine("   </UI_Settings>")
                ' The closing root tag is the last line. A failure before it leaves a truncated
                ' file, which the probe load in Read_VELRELIN_config catches and rewrites.
                writer.WriteLine("</VELRELIN_Configuration>")
            End Using

        Catch exp As Exception
            ' A failed write shows the message and exits the application. This also ends the
            ' program when a save was triggered from Read_VELRELIN_config.
            MsgBox("Creating VELRELIN.config failed! Exception: " & exp.Message, MsgBoxStyle.Critical, "ERROR MESSAGE")
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when VELRELIN-RELAY\VELRELIN-Relay.config is absent, so RelayLimitedExtraction keeps its
    ''' current value. A missing or invalid LimitedExtraction attribute gives False.
    ''' </summary>
    Public Sub Load_NorriVanConfig()
        ' The relay file sits in the VELRELIN-RELAY subfolder of AppPath. Nothing in this module
        ' writes it, so this method only ever reads it.
        If System.IO.File.Exists(AppPath & "\" & "VELRELIN-RELAY" & "\" & "VELRELIN-Relay.config") = True Then
            Dim INI_Path As String = AppPath & "\" & "VELRELIN-RELAY" & "\" & "VELRELIN-Relay.config"
            ' XDocument.Load is outside the Try. A relay file that exists but is not well-formed
            ' XML throws to the caller instead of giving False.
            Dim document = XDocument.Load(INI_Path)
            ' A missing Settings element leaves RELAY_Root as Nothing. The attribute read below
            ' then throws, and the Catch sets False.
            Dim RELAY_Root As XElement = document.Root.Element("Settings")
            Try
                RelayLimitedExtraction = CBool(RELAY_Root.Attribute("LimitedExtraction").Value)
            Catch ex As Exception
                RelayLimitedExtraction = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Overwrites Log.txt in AppPath with the monitor count, the chosen MonitorID, and the size and
    ''' position of the virtual screen and of each screen. The labels are in German, and monitors
    ''' are numbered from 1 in the output.
    ''' </summary>
    Public Sub CreateLog()

        Dim screencount As Integer

        ' Screen.AllScreens is read here for the count and again in the loop below. Both reflect
        ' the screens Windows reports when the log is written.
        screencount = Screen.AllScreens.Length

        Try
            ' The log file is created anew on each call, so it only ever holds the latest monitor
            ' snapshot.
            Using writer As StreamWriter = New StreamWriter(AppPath & "\Log.txt")
                writer.WriteLine("Monitorwerte")
                writer.WriteLine("=============")
                writer.WriteLine("Anzahl: " & screencount)
                ' MonitorID is the value left by Read_VELRELIN_config, where 0 selects the whole
                ' virtual screen. The note written after it marks that case.
                writer.WriteLine("MonitorID: " & MonitorID & " (0=Alle)")
                ' SystemInformation.VirtualScreen spans all monitors. Its X and Y can be negative
                ' when a monitor sits to the left of or above the primary one.
                writer.WriteLine("Virtuell: " & SystemInformation.VirtualScreen.Width & "x" & SystemInformation.VirtualScreen.Height)
                writer.WriteLine("X-Position :" & SystemInformation.VirtualScreen.X)
                writer.WriteLine("Y-Position :" & SystemInformation.VirtualScreen.Y)
                writer.WriteLine("")
                For i = 0 To Screen.AllScreens.Count - 1
                    ' For example, on two monitors index 0 prints as "Monitor 1" and index 1 as
                    ' "Monitor 2". These labels are one higher than the AllScreens indexes.
                    writer.WriteLine("Monitor " & i + 1 & ":" & Screen.AllScreens(i).Bounds.Width & "x" & Screen.AllScreens(i).Bounds.Height)
                    writer.WriteLine("X-Position :" & Screen.AllScreens(i).Bounds.X)
                    writer.WriteLine("Y-Position :" & Screen.AllScreens(i).Bounds.Y)
                    writer.WriteLine("")
                Next i
            End Using

        Catch exp As Exception
            ' As with the config file, a failed write shows the message and exits the application.
            MsgBox("Creating Log.txt failed! Exception: " & exp.Message, MsgBoxStyle.Critical, "ERROR MESSAGE")
            Application.Exit()
        End Try

    End Sub

End Module
