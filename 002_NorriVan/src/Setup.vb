' Backs the settings window: it loads shared configuration values into checkboxes, a core-count
' list and a download-server panel, writes each user change back to those values and persists them
' through Save_AppConfig. The UpdateUI field is raised whenever the form sets control values
' itself, so the change handlers skip those updates, since they toggle or copy settings rather
' than read the controls. Download servers live in three parallel lists of names, station
' addresses and system addresses, kept at equal length and indexed by SelectedServerID. Adding a
' server appends a pending entry to each list that is later either saved or removed. Closing the
' form either ends the process in setup-only mode or runs the core evaluation, any pending
' database import and a download when the stored day stamp is older than today.
Imports System.IO
Imports System.Net
Imports NorriVan.Files
Imports NorriVan.Utils

Public Class Setup
    ''' <summary>
    ''' Guard flag for every change handler. While it is True, control values are being set by code,
    ''' and the handlers return at once so they do not toggle a flag or overwrite a server entry a
    ''' second time.
    ''' </summary>
    Private UpdateUI As Boolean
    ''' <summary>
    ''' One tooltip instance is shared by all controls, so later SetToolTip calls on the server text
    ''' boxes replace the earlier text for that control.
    ''' </summary>
    Private TT As New ToolTip

    ''' <summary>
    ''' Runs on every show and hide of the form and copies the current settings into the controls
    ''' with UpdateUI raised, so none of the CheckedChanged or SelectedIndexChanged handlers act on
    ''' these assignments.
    ''' </summary>
    Private Sub Setup_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        UpdateUI = True
        Label_NorriVanInfo.Text = "VELRELIN-Relay v" & NorriVanVersion & " (c) 2025 by Zalvono"
        Label_VELRELIN_Location.Text = VELRELIN_Path
        ' The stored AutostartRelay flag wins over the system entry: if the flag is off but an
        ' entry exists, the entry is removed, so the checkbox on the next line can show the actual
        ' entry state.
        If AutostartRelay = False And Autostart.EntryExists("") = True Then Autostart.RemoveEntry("")
        CheckBox_AutostartNorriVan.Checked = Autostart.EntryExists("")
        CheckBox_AutostartVELRELIN.Checked = AutostartVELRELIN
        CheckBox_LimitedExtraction.Checked = LimitedExtraction
        CheckBox_NotifyMe.Checked = NotifyMe
        ' The core list is built only once, on the first show. Item i stands for i cores, so index
        ' = cores - 1.
        If ComboBox_CPUCores.Items.Count = 0 Then
            For i As Integer = 1 To CPUCores
                ComboBox_CPUCores.Items.Add(i)
                If i = 1 Then ComboBox_CPUCores.Items(i - 1) = ComboBox_CPUCores.Items(i - 1) & " (slowest)"
                ' CPUCores / 2 is a floating-point division. With 8 cores item 4 gets
                ' "(balanced)", but with 5 cores 2.5 matches no item, so no entry is tagged. With
                ' 1 core the single item gets both "(slowest)" and "(fastest)".
                If i = CPUCores / 2 Then ComboBox_CPUCores.Items(i - 1) = ComboBox_CPUCores.Items(i - 1) & " (balanced)"
                If i = CPUCores Then ComboBox_CPUCores.Items(i - 1) = ComboBox_CPUCores.Items(i - 1) & " (fastest)"
            Next
        End If
        ' Clamps a stored core count that exceeds the cores present, e.g. 16 saved but 8 available
        ' becomes 8, and saves it so the SelectedIndex below stays within the list.
        If UsedCPUCores > CPUCores Then
            UsedCPUCores = CPUCores
            Save_AppConfig()
        End If
        ' UsedCPUCores of 4 selects index 3, the item "4" or "4 (balanced)".
        ComboBox_CPUCores.SelectedIndex = UsedCPUCores - 1
        Label_ServerSelected.Text = DownloadServerNames(SelectedServerID)
        ' The server panel always starts hidden. Button_ServerConfig_Click opens it and fills it.
        Panel_ServerConfig.Visible = False
        UpdateUI = False
    End Sub

    Private Sub Setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TT.SetToolTip(CheckBox_AutostartVELRELIN, "When enabled, after VELRELIN-Relay finished the extraction of data, VELRELIN's launcher is started.")
        TT.SetToolTip(CheckBox_AutostartNorriVan, "When enabled, VELRELIN-Relay is automatically started with Windows and start's working in the background.")
        TT.SetToolTip(CheckBox_LimitedExtraction, "When enabled, VELRELIN-Relay will only extract markets from the crowdsourced data that existed in your registered markets database." & vbNewLine &
                "Otherwise, VELRELIN-Relay will extract all existing markets from the crowdsourced data, which will take more time but is recommended," & vbNewLine &
                "if you use multiple accounts or are flying across the universe, traveling many light years in one direction.")
        TT.SetToolTip(CheckBox_NotifyMe, "If enabled, an acoustic message will sound after processing is completed.")
        TT.SetToolTip(Button_PlayNotify, "Click to play the sound of notification for a test.")
        TT.SetToolTip(Button_SelectFolder, "Click to select the installation folder of VELRELIN.")


        TT.SetToolTip(Button_ServerAdd, "Add a private server.")
        TT.SetToolTip(Button_ServerConfig, "Click to change, add or remove the server, from where the crowdsourced data is downloaded.")
        TT.SetToolTip(Button_ServerRemove, "Remove the selected server.")
        TT.SetToolTip(TextBox_ServerName, "Enter the name of the server.")
    End Sub

    Private Sub Button_SelectFolder_Click(sender As Object, e As EventArgs) Handles Button_SelectFolder.Click
        ' Changing the folder is ignored while processing or a download is running.
        If IsProcessing = True Or IsDownloading1 Then Exit Sub
        Dim FBD As New FolderBrowserDialog With {
            .Description = "Select the VELRELIN Installation Folder",
            .RootFolder = Environment.SpecialFolder.MyComputer,
            .SelectedPath = Apppath
        }
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A folder is accepted only if it contains the VELRELIN executable. SchemaLocation is then
            ' derived as "<folder>\DUMP" and created if missing.
            If File.Exists(FBD.SelectedPath & "\Trade Computer Extension Mk.II.exe") = True Then
                VELRELIN_Path = FBD.SelectedPath
                Label_VELRELIN_Location.Text = VELRELIN_Path
                ' SchemaLocation holds the Timestamp.velrelin file read in Setup_FormClosing, so
                ' it must follow the chosen folder.
                If VELRELIN_Path <> "" Then SchemaLocation = VELRELIN_Path & "\DUMP"
                If Directory.Exists(SchemaLocation) = False Then Directory.CreateDirectory(SchemaLocation)
                ' Lets the label repaint before the configuration is written.
                Application.DoEvents()
                Save_AppConfig()
            Else
                MsgBox("VELRELIN executable not found!", MsgBoxStyle.Critical, "Error")
            End If
        End If
    End Sub

    Private Sub Button_PlayNotify_Click(sender As Object, e As EventArgs) Handles Button_PlayNotify.Click
        My.Computer.Audio.Play(My.Resources.Notify, AudioPlayMode.Background)
    End Sub

    Private Sub CheckBox_AutostartNorriVan_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AutostartNorriVan.CheckedChanged
        If UpdateUI = True Then Exit Sub
        Dim AutostartFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup)
        ' The flag is inverted rather than read from Checked. This relies on UpdateUI keeping the
        ' flag and the checkbox in step.
        AutostartRelay = Not AutostartRelay
        If AutostartRelay = True Then
            Autostart.AddEntry("")
        Else
            Autostart.RemoveEntry("")
        End If
        Save_AppConfig()
    End Sub

    Private Sub CheckBox_AutostartVELRELIN_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AutostartVELRELIN.CheckedChanged
        If UpdateUI = True Then Exit Sub
        AutostartVELRELIN = Not AutostartVELRELIN
        Save_AppConfig()
    End Sub

    ''' <summary>
    ''' Turning limited extraction on imports the star system and registered market databases on the
    ''' UI thread, but only when no stars are loaded yet (AzDBStars = 0) and the program is not in
    ''' setup-only mode. Turning it off only saves.
    ''' </summary>
    Private Sub CheckBox_LimitedExtraction_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LimitedExtraction.CheckedChanged
        If UpdateUI = True Then Exit Sub
        LimitedExtraction = Not LimitedExtraction
        Save_AppConfig()
        If LimitedExtraction = True And AzDBStars = 0 And SetupOnly = False Then
            ' The caption change plus DoEvents makes the waiting text visible before the import
            ' blocks the window.
            CheckBox_LimitedExtraction.Text = "Limit extraction to registered markets (importing database, please wait...)"
            Application.DoEvents()
            DB_StarSystems_IMPORT()
            DB_RegMarkets_IMPORT()
            CheckBox_LimitedExtraction.Text = "Limit extraction to registered markets"
            Application.DoEvents()
        End If
    End Sub

    Private Sub CheckBox_NotifyMe_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_NotifyMe.CheckedChanged
        If UpdateUI = True Then Exit Sub
        NotifyMe = Not NotifyMe
        Save_AppConfig()
    End Sub

    Private Sub ComboBox_CPUCores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_CPUCores.SelectedIndexChanged
        If UpdateUI = True Then Exit Sub
        ' SelectedCPUCores always records the pick. UsedCPUCores changes and is saved only in
        ' setup-only mode or while ProcessLogCode is below 3; otherwise only SelectedCPUCores
        ' holds the new value when the form closes and Eval_Cores runs.
        SelectedCPUCores = ComboBox_CPUCores.SelectedIndex + 1
        If SetupOnly = True Or ProcessLogCode < 3 Then
            UsedCPUCores = SelectedCPUCores
            Save_AppConfig()
        End If
    End Sub

    Private Sub Setup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' In setup-only mode the configuration is saved, the tray icon hidden and the process
        ' ended with exit code -1. Environment.Exit does not return, so nothing below runs in that
        ' mode.
        If SetupOnly = True Then
            Save_AppConfig()
            Tray.Visible = False
            Environment.Exit(-1)
        End If
        Eval_Cores()

        ' The working icon and DoEvents show activity before the database import blocks the UI
        ' thread. The import runs only once a VELRELIN folder is set.
        If DB_Ready = False And VELRELIN_Path <> "" Then
            Tray.Icon = My.Resources.NorriVan_working_ico
            Application.DoEvents()
            Import_Databases()
        End If

        If IsDownloading1 = False And IsProcessing = False And VELRELIN_Path <> "" Then
            ' Today (UTC) as a whole OLE Automation day number. A download starts only if this is
            ' greater than the day stored in Timestamp.velrelin; for example, 45501 against 45500
            ' starts one. If the file is missing, a download always starts.
            Dim Timestamp_int As Integer = Int(Date.UtcNow.ToOADate)
            If File.Exists(SchemaLocation & "\Timestamp.velrelin") = True Then
                Dim Timestamp_done_int As Integer
                Using sw As StreamReader = New StreamReader(SchemaLocation & "\Timestamp.velrelin")
                    ' The first line of the stamp file is converted to a number and truncated, so
                    ' it must hold a numeric day value such as 45500.
                    Timestamp_done_int = Fix(sw.ReadLine())
                End Using
                If IsDownloading1 = False And IsProcessing = False AndAlso Timestamp_int > Timestamp_done_int Then
                    DownloadControl()
                End If
            Else
                If IsDownloading1 = False And IsProcessing = False Then DownloadControl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the server combo and text boxes from the lists with UpdateUI raised, so the selection
    ''' and TextChanged handlers neither save nor write back while the panel opens.
    ''' </summary>
    Private Sub Button_ServerConfig_Click(sender As Object, e As EventArgs) Handles Button_ServerConfig.Click
        UpdateUI = True
        ComboBox_ServerSelect.Items.Clear()
        For i As Integer = 0 To Server_Count - 1
            ComboBox_ServerSelect.Items.Add(DownloadServerNames(i))
        Next
        ComboBox_ServerSelect.SelectedIndex = SelectedServerID
        TextBox_ServerName.Text = DownloadServerNames(SelectedServerID)
        TextBox_StationsFile.Text = DownloadServerAddressStations(SelectedServerID)
        TextBox_SystemsFile.Text = DownloadServerAddressSystems(SelectedServerID)
        UpdateUI = False
        Panel_ServerConfig.Visible = True
        ' The "Download by Browser" entry holds local file paths instead of web addresses, so the
        ' labels and tooltips switch to folder wording and its name is locked against editing.
        If DownloadServerNames(SelectedServerID) = "Download by Browser" Then
            Label_StationsLink.Text = "Stations Download Folder Location:"
            Label_SystemsLink.Text = "Systems Download Folder Location:"
            TextBox_ServerName.Enabled = False
            TT.SetToolTip(TextBox_StationsFile, "Select the folder of the crowdsourced station file based on the nightly dump of the Spansh server.")
            TT.SetToolTip(TextBox_SystemsFile, "Select the folder of the crowdsourced star system file, based on the nightly dump of the EDSM server.")
        Else
            Label_StationsLink.Text = "Stations File Link:"
            Label_SystemsLink.Text = "Systems File Link:"
            TextBox_ServerName.Enabled = True
            TT.SetToolTip(TextBox_StationsFile, "Enter the internet address of the crowdsourced station file based on the nightly dump of the Spansh server.")
            TT.SetToolTip(TextBox_SystemsFile, "Enter the internet address of the crowdsourced star system file, based on the nightly dump of the EDSM server.")
        End If
    End Sub

    ''' <summary>
    ''' A user pick changes SelectedServerID, reloads the three text boxes, updates the summary
    ''' label and saves. The text box assignments here run with UpdateUI False, so their TextChanged
    ''' handlers also write the same values back to the selected entry and save.
    ''' </summary>
    Private Sub ComboBox_ServerSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ServerSelect.SelectedIndexChanged
        If UpdateUI = True Then Exit Sub
        SelectedServerID = ComboBox_ServerSelect.SelectedIndex
        TextBox_ServerName.Text = DownloadServerNames(SelectedServerID)
        TextBox_StationsFile.Text = DownloadServerAddressStations(SelectedServerID)
        TextBox_SystemsFile.Text = DownloadServerAddressSystems(SelectedServerID)
        Label_ServerSelected.Text = ComboBox_ServerSelect.Text
        If DownloadServerNames(SelectedServerID) = "Download by Browser" Then
            Label_StationsLink.Text = "Stations Download Folder Location:"
            Label_SystemsLink.Text = "Systems Download Folder Location:"
            TextBox_ServerName.Enabled = False
            TT.SetToolTip(TextBox_StationsFile, "Select the folder of the crowdsourced station file based on the nightly dump of the Spansh server.")
            TT.SetToolTip(TextBox_SystemsFile, "Select the folder of the crowdsourced star system file, based on the nightly dump of the EDSM server.")
        Else
            Label_StationsLink.Text = "Stations File Link:"
            Label_SystemsLink.Text = "Systems File Link:"
            TextBox_ServerName.Enabled = True
            TT.SetToolTip(TextBox_StationsFile, "Enter the internet address of the crowdsourced station file based on the nightly dump of the Spansh server.")
            TT.SetToolTip(TextBox_SystemsFile, "Enter the internet address of the crowdsourced star system file, based on the nightly dump of the EDSM server.")
        End If
        Save_AppConfig()
    End Sub

    Private Sub TextBox_StationsFile_TextChanged(sender As Object, e As EventArgs) Handles TextBox_StationsFile.TextChanged
        If UpdateUI = True Then Exit Sub
        ' With the combo visible an existing entry is edited at SelectedServerID. While adding,
        ' the combo is hidden and the pending entry is the last one appended by
        ' Button_ServerAdd_Click.
        DownloadServerAddressStations(If(ComboBox_ServerSelect.Visible, SelectedServerID, DownloadServerAddressStations.Count - 1)) = TextBox_StationsFile.Text
        ' While the combo box shows, an existing entry is being edited and is saved at once.
        ' While adding, only the Verify button's visibility is updated.
        If ComboBox_ServerSelect.Visible = True Then
            Save_AppConfig()
            Exit Sub
        End If
        If TextBox_SystemsFile.Text <> "https://" And Len(TextBox_SystemsFile.Text) > 8 And TextBox_StationsFile.Text <> "https://" And Len(TextBox_StationsFile.Text) > 8 Then
            Button_ServerConfig_Exit.Visible = True
        Else
            Button_ServerConfig_Exit.Visible = False
        End If
    End Sub

    Private Sub TextBox_SystemsFile_TextChanged(sender As Object, e As EventArgs) Handles TextBox_SystemsFile.TextChanged
        If UpdateUI = True Then Exit Sub
        ' Same index choice as for the stations address: the selected entry when editing, the
        ' pending last entry when adding.
        DownloadServerAddressSystems(If(ComboBox_ServerSelect.Visible, SelectedServerID, DownloadServerAddressSystems.Count - 1)) = TextBox_SystemsFile.Text
        If ComboBox_ServerSelect.Visible = True Then
            Save_AppConfig()
            Exit Sub
        End If
        If TextBox_SystemsFile.Text <> "https://" And Len(TextBox_SystemsFile.Text) > 8 And TextBox_StationsFile.Text <> "https://" And Len(TextBox_StationsFile.Text) > 8 Then
            Button_ServerConfig_Exit.Visible = True
        Else
            Button_ServerConfig_Exit.Visible = False
        End If
    End Sub

    Private Sub TextBox_ServerName_TextChanged(sender As Object, e As EventArgs) Handles TextBox_ServerName.TextChanged
        If UpdateUI = True Then Exit Sub
        ' The browser-download entry keeps its fixed name, because other handlers pick that mode
        ' by comparing against the name.
        If ComboBox_ServerSelect.Text = "Download by Browser" Then Exit Sub
        If ComboBox_ServerSelect.Visible = True Then
            DownloadServerNames(SelectedServerID) = TextBox_ServerName.Text
            ' Replacing the combo item and text is done with UpdateUI raised so
            ' ComboBox_ServerSelect_SelectedIndexChanged does not run and reload the text boxes
            ' mid-edit.
            UpdateUI = True
            ComboBox_ServerSelect.Items(SelectedServerID) = TextBox_ServerName.Text
            ComboBox_ServerSelect.Text = TextBox_ServerName.Text
            UpdateUI = False
        Else
            ' In add mode the name goes into the pending last entry. It is saved now, and
            ' Button_ServerRemove_Click writes it again on Save Server.
            DownloadServerNames(DownloadServerNames.Count - 1) = TextBox_ServerName.Text
        End If
        Save_AppConfig()
    End Sub

    Private Sub TextBox_SystemsFile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_SystemsFile.KeyPress, TextBox_StationsFile.KeyPress, TextBox_ServerName.KeyPress
        ' Marks Enter (character code 13) as handled, so it is kept out of the three server text
        ' boxes.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The button captions act as mode state; the checks in the Add, Close/Verify and Remove/Save
    ''' handlers compare against these exact texts. Add mode appends one pending entry to each of
    ''' the three parallel lists, and Cancel removes the last entry from each. Server_Count is
    ''' updated only on Save and Remove.
    ''' </summary>
    Private Sub Button_ServerAdd_Click(sender As Object, e As EventArgs) Handles Button_ServerAdd.Click
        ' UpdateUI stays raised for the whole switch, so clearing and presetting the text boxes
        ' does not reach the TextChanged handlers. The pending entry therefore starts with the
        ' values added at the end of this branch.
        UpdateUI = True
        If Button_ServerAdd.Text = "Add Server" Then
            Button_ServerAdd.Text = "Cancel"
            Button_ServerConfig_Exit.Text = "Verify Links"
            Button_ServerConfig_Exit.Visible = False
            Button_ServerRemove.Text = "Save Server"
            Button_ServerRemove.Visible = False
            ComboBox_ServerSelect.Visible = False
            Label_SelectedServer.Visible = False
            TextBox_ServerName.Text = ""
            TextBox_ServerName.Visible = True
            TextBox_ServerName.Enabled = True
            TextBox_StationsFile.Text = "https://"
            TextBox_SystemsFile.Text = "https://"
            TextBox_ServerName.Focus()
            ' One entry is appended to each list so the TextChanged handlers can write to index
            ' Count - 1 while the user types.
            DownloadServerNames.Add("")
            DownloadServerAddressStations.Add("https://")
            DownloadServerAddressSystems.Add("https://")
        Else
            Button_ServerAdd.Text = "Add Server"
            Button_ServerConfig_Exit.Text = "Close"
            Button_ServerConfig_Exit.Visible = True
            Button_ServerRemove.Text = "Remove Server"
            Button_ServerRemove.Visible = True
            ComboBox_ServerSelect.Visible = True
            Label_SelectedServer.Visible = True

            ' Cancel drops the pending last entries. SelectedServerID still points into the older
            ' entries, so the lines below can restore the text boxes from it.
            DownloadServerNames.RemoveAt(DownloadServerNames.Count - 1)
            DownloadServerAddressStations.RemoveAt(DownloadServerAddressStations.Count - 1)
            DownloadServerAddressSystems.RemoveAt(DownloadServerAddressSystems.Count - 1)

            TextBox_ServerName.Text = DownloadServerNames(SelectedServerID)
            TextBox_StationsFile.Text = DownloadServerAddressStations(SelectedServerID)
            TextBox_SystemsFile.Text = DownloadServerAddressSystems(SelectedServerID)
        End If
        UpdateUI = False
    End Sub

    Private Sub Button_ServerConfig_Exit_Click(sender As Object, e As EventArgs) Handles Button_ServerConfig_Exit.Click
        ' The button caption selects the mode: "Close" hides the panel, while any other caption,
        ' which is "Verify Links" in add mode, checks both addresses. The panel stays open while
        ' the combo holds no server.
        If Button_ServerConfig_Exit.Text = "Close" Then
            If ComboBox_ServerSelect.Items.Count <> 0 Then
                Label_ServerSelected.Text = DownloadServerNames(SelectedServerID)
                Panel_ServerConfig.Visible = False
            End If
        Else
            ' Each address gets its own colour, green if the HEAD request returns OK and red
            ' otherwise. The Save Server button appears only when both pass. Addresses that fail
            ' may be requested again in the nested checks, so one click can send up to four
            ' requests.
            If URLExists(TextBox_StationsFile.Text) = True And URLExists(TextBox_SystemsFile.Text) = True Then
                TextBox_StationsFile.ForeColor = Color.LimeGreen
                TextBox_SystemsFile.ForeColor = Color.LimeGreen
                Button_ServerRemove.Visible = True
            Else
                If URLExists(TextBox_StationsFile.Text) = True Then
                    TextBox_StationsFile.ForeColor = Color.LimeGreen
                    TextBox_SystemsFile.ForeColor = Color.Red
                    Button_ServerRemove.Visible = False
                Else
                    If URLExists(TextBox_SystemsFile.Text) = True Then
                        TextBox_StationsFile.ForeColor = Color.Red
                        TextBox_SystemsFile.ForeColor = Color.LimeGreen
                        Button_ServerRemove.Visible = False
                    Else
                        TextBox_StationsFile.ForeColor = Color.Red
                        TextBox_SystemsFile.ForeColor = Color.Red
                        Button_ServerRemove.Visible = False
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Button_ServerRemove_Click(sender As Object, e As EventArgs) Handles Button_ServerRemove.Click
        If Button_ServerRemove.Text = "Remove Server" Then
            Dim MsgBoxResult As MsgBoxResult
            ' The dialog result is compared with Yes; any other answer leaves the lists unchanged.
            MsgBoxResult = MsgBox("Do you really want to remove the server from the list?", MsgBoxStyle.YesNo, "VELRELIN-Relay request")
            If MsgBoxResult = MsgBoxResult.Yes Then
                ' The three lists and the combo items are removed at the same index to keep them
                ' parallel, and Server_Count follows the shortened list. UpdateUI keeps the removal
                ' from firing the selection handler; selecting the last item then fires it, which
                ' updates SelectedServerID and saves.
                DownloadServerNames.RemoveAt(SelectedServerID)
                DownloadServerAddressSystems.RemoveAt(SelectedServerID)
                DownloadServerAddressStations.RemoveAt(SelectedServerID)
                Server_Count = DownloadServerNames.Count
                UpdateUI = True
                ComboBox_ServerSelect.Items.RemoveAt(SelectedServerID)
                UpdateUI = False
                ComboBox_ServerSelect.SelectedIndex = ComboBox_ServerSelect.Items.Count - 1
            End If
        Else
            ' Save Server mode: the form returns to edit mode, copies the three text boxes into
            ' the pending last entry, selects that entry, raises Server_Count to the new length,
            ' rebuilds the combo with UpdateUI raised so no handler reloads or saves in between,
            ' then saves once.
            Button_ServerAdd.Text = "Add Server"
            Button_ServerConfig_Exit.Text = "Close"
            Button_ServerConfig_Exit.Visible = True
            Button_ServerRemove.Text = "Remove Server"
            Button_ServerRemove.Visible = True
            ComboBox_ServerSelect.Visible = True
            Label_SelectedServer.Visible = True
            TextBox_ServerName.Visible = False
            ' White clears the green or red result left by Verify Links.
            TextBox_StationsFile.ForeColor = Color.White
            TextBox_SystemsFile.ForeColor = Color.White

            DownloadServerNames(DownloadServerNames.Count - 1) = TextBox_ServerName.Text
            DownloadServerAddressStations(DownloadServerAddressStations.Count - 1) = TextBox_StationsFile.Text
            DownloadServerAddressSystems(DownloadServerAddressSystems.Count - 1) = TextBox_SystemsFile.Text

            SelectedServerID = DownloadServerNames.Count - 1
            Server_Count = DownloadServerNames.Count
            UpdateUI = True
            ComboBox_ServerSelect.Items.Clear()
            For i As Integer = 0 To Server_Count - 1
                ComboBox_ServerSelect.Items.Add(DownloadServerNames(i))
            Next
            ComboBox_ServerSelect.SelectedIndex = SelectedServerID
            TextBox_StationsFile.Text = DownloadServerAddressStations(SelectedServerID)
            TextBox_SystemsFile.Text = DownloadServerAddressSystems(SelectedServerID)
            UpdateUI = False
            Save_AppConfig()
        End If
    End Sub

    ''' <summary>
    ''' Focusing either address box resets both colours to white, so a previous Verify Links result
    ''' is not shown for text being edited.
    ''' </summary>
    Private Sub TextBox_StationsFile_GotFocus(sender As Object, e As EventArgs) Handles TextBox_SystemsFile.GotFocus, TextBox_StationsFile.GotFocus
        TextBox_StationsFile.ForeColor = Color.White
        TextBox_SystemsFile.ForeColor = Color.White
    End Sub

    Private Sub TextBox_StationsFile_Click(sender As Object, e As EventArgs) Handles TextBox_StationsFile.Click
        ' Only the browser-download entry opens a folder picker on click. For other servers the
        ' box is typed into.
        If ComboBox_ServerSelect.Text <> "Download by Browser" Then Exit Sub
        Dim FBD As New FolderBrowserDialog With {
            .Description = "Select your browser download folder",
            .RootFolder = Environment.SpecialFolder.UserProfile,
            .SelectedPath = DownloadFolder
        }
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Directory.Exists(FBD.SelectedPath) = True Then
                DownloadFolder = FBD.SelectedPath
                UpdateUI = True
                ' Whichever box is clicked, both paths are rebuilt from the chosen folder with the
                ' fixed file names. UpdateUI blocks the TextChanged handlers, so the lists are
                ' written directly on the following lines.
                TextBox_StationsFile.Text = DownloadFolder & "\galaxy_stations.json.gz"
                TextBox_SystemsFile.Text = DownloadFolder & "\systemsPopulated.json.gz"
                UpdateUI = False
                DownloadServerAddressSystems(SelectedServerID) = DownloadFolder + "\systemsPopulated.json.gz"
                DownloadServerAddressStations(SelectedServerID) = DownloadFolder + "\galaxy_stations.json.gz"
                Application.DoEvents()
                Save_AppConfig()
            Else
                MsgBox("Download folder not found!", MsgBoxStyle.Critical, "Error")
            End If
        End If
    End Sub

    Private Sub TextBox_SystemsFile_Click(sender As Object, e As EventArgs) Handles TextBox_SystemsFile.Click
        ' Same folder-picking flow as TextBox_StationsFile_Click, so both boxes always point at
        ' the same download folder.
        If ComboBox_ServerSelect.Text <> "Download by Browser" Then Exit Sub
        Dim FBD As New FolderBrowserDialog With {
            .Description = "Select your browser download folder",
            .RootFolder = Environment.SpecialFolder.UserProfile,
            .SelectedPath = DownloadFolder
        }
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Directory.Exists(FBD.SelectedPath) = True Then
                DownloadFolder = FBD.SelectedPath
                UpdateUI = True
                ' Both boxes are set with UpdateUI raised, and the selected entry is then written
                ' directly, as in the stations handler.
                TextBox_StationsFile.Text = DownloadFolder & "\galaxy_stations.json.gz"
                TextBox_SystemsFile.Text = DownloadFolder & "\systemsPopulated.json.gz"
                UpdateUI = False
                DownloadServerAddressSystems(SelectedServerID) = DownloadFolder + "\systemsPopulated.json.gz"
                DownloadServerAddressStations(SelectedServerID) = DownloadFolder + "\galaxy_stations.json.gz"
                Application.DoEvents()
                Save_AppConfig()
            Else
                MsgBox("Download folder not found!", MsgBoxStyle.Critical, "Error")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends a HEAD request and returns True only for status OK. A malformed or unsupported
    ''' address, error statuses and network failures throw, and a response that is not HTTP fails
    ''' the cast; all land in the Catch and return False.
    ''' </summary>
    Public Function URLExists(url As String) As Boolean
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            request.Method = "HEAD"
            Using response As HttpWebResponse = DirectCast(request.GetResponse, HttpWebResponse)
                ' The status name "OK" corresponds to HTTP 200. Any other status that reaches this
                ' point returns False.
                If response.StatusCode.ToString = "OK" Then
                    Return True
                Else
                    Return False
                End If
            End Using
        Catch
            Return False
        End Try
    End Function
End Class
