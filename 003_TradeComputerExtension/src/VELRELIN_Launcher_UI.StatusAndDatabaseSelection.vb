Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints each database's status label from its Status_ code. 2 shows green VERIFIED, and 1
    ''' shows white UNVERIFIED, or dashes when its count label reads "0". -1 shows red ERROR and -2
    ''' shows red MISSING. Any other value, such as 0, leaves the label as it was. The tests are
    ''' separate Ifs, but the values exclude each other, so at most one branch runs per database.
    ''' </summary>
    Public Sub Check_Status()

        ' When Check_DBFiles calls this method, no code is still 0, because that method turns
        ' every 0 into 1 or -2 first. The leave-as-is case for 0 therefore applies only when this
        ' method runs on codes that Check_DBFiles has not refreshed.
        If Status_Stars = 2 Then
            STA_Stars.ForeColor = Color.LimeGreen
            STA_Stars.Text = "VERIFIED"
        End If
        ' The present-but-unverified case is skipped while DB_indicator is visible, so the label
        ' keeps its previous text and colour; codes 2, -1 and -2 still repaint. The count is
        ' compared as text, so only an exact "0" shows dashes.
        If Status_Stars = 1 And DB_indicator.Visible = False Then
            ' White is set before the count test, so the dashes and UNVERIFIED share one colour,
            ' and a label that was red or green turns white either way.
            STA_Stars.ForeColor = Color.White
            ' ENT_Stars is read at the moment of painting. The dashes therefore depend on the
            ' count label already holding its final text before this method runs.
            If ENT_Stars.Text = "0" Then
                STA_Stars.Text = "-------"
            Else
                STA_Stars.Text = "UNVERIFIED"
            End If
        End If
        ' ERROR and MISSING are painted whether or not DB_indicator is visible, so a failure still
        ' shows while the unverified case is held back.
        If Status_Stars = -1 Then
            STA_Stars.ForeColor = Color.Red
            STA_Stars.Text = "ERROR"
        End If
        If Status_Stars = -2 Then
            STA_Stars.ForeColor = Color.Red
            STA_Stars.Text = "MISSING"
        End If

        ' Cartography repeats the Stars pattern with its own code, status label and count label.
        ' No block reads another database's values, so the result does not depend on the order of
        ' the blocks.
        If Status_Cartography = 2 Then
            STA_Cartography.ForeColor = Color.LimeGreen
            STA_Cartography.Text = "VERIFIED"
        End If
        If Status_Cartography = 1 And DB_indicator.Visible = False Then
            STA_Cartography.ForeColor = Color.White
            If ENT_Cartography.Text = "0" Then
                STA_Cartography.Text = "-------"
            Else
                STA_Cartography.Text = "UNVERIFIED"
            End If
        End If
        If Status_Cartography = -1 Then
            STA_Cartography.ForeColor = Color.Red
            STA_Cartography.Text = "ERROR"
        End If
        If Status_Cartography = -2 Then
            STA_Cartography.ForeColor = Color.Red
            STA_Cartography.Text = "MISSING"
        End If

        ' Factions follows the same four-way pattern. Its code comes from VELRELIN_Factions.db
        ' under AppPath in Check_DBFiles.
        If Status_Factions = 2 Then
            STA_Factions.ForeColor = Color.LimeGreen
            STA_Factions.Text = "VERIFIED"
        End If
        If Status_Factions = 1 And DB_indicator.Visible = False Then
            STA_Factions.ForeColor = Color.White
            If ENT_Factions.Text = "0" Then
                STA_Factions.Text = "-------"
            Else
                STA_Factions.Text = "UNVERIFIED"
            End If
        End If
        If Status_Factions = -1 Then
            STA_Factions.ForeColor = Color.Red
            STA_Factions.Text = "ERROR"
        End If
        If Status_Factions = -2 Then
            STA_Factions.ForeColor = Color.Red
            STA_Factions.Text = "MISSING"
        End If

        ' The Missions code is refreshed from a file under Player.Folder, but it is painted
        ' exactly like the databases kept under AppPath.
        If Status_Missions = 2 Then
            STA_Missions.ForeColor = Color.LimeGreen
            STA_Missions.Text = "VERIFIED"
        End If
        If Status_Missions = 1 And DB_indicator.Visible = False Then
            STA_Missions.ForeColor = Color.White
            If ENT_Missions.Text = "0" Then
                STA_Missions.Text = "-------"
            Else
                STA_Missions.Text = "UNVERIFIED"
            End If
        End If
        If Status_Missions = -1 Then
            STA_Missions.ForeColor = Color.Red
            STA_Missions.Text = "ERROR"
        End If
        If Status_Missions = -2 Then
            STA_Missions.ForeColor = Color.Red
            STA_Missions.Text = "MISSING"
        End If

        ' History, also tied to Player.Folder in Check_DBFiles, uses ENT_History for its
        ' zero-count test.
        If Status_History = 2 Then
            STA_History.ForeColor = Color.LimeGreen
            STA_History.Text = "VERIFIED"
        End If
        If Status_History = 1 And DB_indicator.Visible = False Then
            STA_History.ForeColor = Color.White
            If ENT_History.Text = "0" Then
                STA_History.Text = "-------"
            Else
                STA_History.Text = "UNVERIFIED"
            End If
        End If
        If Status_History = -1 Then
            STA_History.ForeColor = Color.Red
            STA_History.Text = "ERROR"
        End If
        If Status_History = -2 Then
            STA_History.ForeColor = Color.Red
            STA_History.Text = "MISSING"
        End If

        ' The Markets code tracks VELRELIN_RMarkets.db in Check_DBFiles, while the UMarkets block
        ' below tracks VELRELIN_UMarkets.db. Each block paints only its own pair of labels.
        If Status_Markets = 2 Then
            STA_Markets.ForeColor = Color.LimeGreen
            STA_Markets.Text = "VERIFIED"
        End If
        If Status_Markets = 1 And DB_indicator.Visible = False Then
            STA_Markets.ForeColor = Color.White
            If ENT_Markets.Text = "0" Then
                STA_Markets.Text = "-------"
            Else
                STA_Markets.Text = "UNVERIFIED"
            End If
        End If
        If Status_Markets = -1 Then
            STA_Markets.ForeColor = Color.Red
            STA_Markets.Text = "ERROR"
        End If
        If Status_Markets = -2 Then
            STA_Markets.ForeColor = Color.Red
            STA_Markets.Text = "MISSING"
        End If

        ' UMarkets is judged on its own, so it can read MISSING while Markets reads VERIFIED, or
        ' the other way round.
        If Status_UMarkets = 2 Then
            STA_UMarkets.ForeColor = Color.LimeGreen
            STA_UMarkets.Text = "VERIFIED"
        End If
        If Status_UMarkets = 1 And DB_indicator.Visible = False Then
            STA_UMarkets.ForeColor = Color.White
            If ENT_UMarkets.Text = "0" Then
                STA_UMarkets.Text = "-------"
            Else
                STA_UMarkets.Text = "UNVERIFIED"
            End If
        End If
        If Status_UMarkets = -1 Then
            STA_UMarkets.ForeColor = Color.Red
            STA_UMarkets.Text = "ERROR"
        End If
        If Status_UMarkets = -2 Then
            STA_UMarkets.ForeColor = Color.Red
            STA_UMarkets.Text = "MISSING"
        End If

        ' Worked case: Status_Locations = 1, DB_indicator hidden and ENT_Locations reading "12"
        ' gives white UNVERIFIED. The same code with ENT_Locations reading "0" gives white dashes.
        If Status_Locations = 2 Then
            STA_Locations.ForeColor = Color.LimeGreen
            STA_Locations.Text = "VERIFIED"
        End If
        If Status_Locations = 1 And DB_indicator.Visible = False Then
            STA_Locations.ForeColor = Color.White
            If ENT_Locations.Text = "0" Then
                STA_Locations.Text = "-------"
            Else
                STA_Locations.Text = "UNVERIFIED"
            End If
        End If
        If Status_Locations = -1 Then
            STA_Locations.ForeColor = Color.Red
            STA_Locations.Text = "ERROR"
        End If
        If Status_Locations = -2 Then
            STA_Locations.ForeColor = Color.Red
            STA_Locations.Text = "MISSING"
        End If

        ' With DB_indicator visible and Status_Logbook = 1, none of the four branches runs, so
        ' STA_Logbook keeps whatever text and colour an earlier pass left.
        If Status_Logbook = 2 Then
            STA_Logbook.ForeColor = Color.LimeGreen
            STA_Logbook.Text = "VERIFIED"
        End If
        If Status_Logbook = 1 And DB_indicator.Visible = False Then
            STA_Logbook.ForeColor = Color.White
            If ENT_Logbook.Text = "0" Then
                STA_Logbook.Text = "-------"
            Else
                STA_Logbook.Text = "UNVERIFIED"
            End If
        End If
        If Status_Logbook = -1 Then
            STA_Logbook.ForeColor = Color.Red
            STA_Logbook.Text = "ERROR"
        End If
        If Status_Logbook = -2 Then
            STA_Logbook.ForeColor = Color.Red
            STA_Logbook.Text = "MISSING"
        End If

        ' Status_Personal drives the STA_Cmdrs and ENT_Cmdrs labels.
        If Status_Personal = 2 Then
            STA_Cmdrs.ForeColor = Color.LimeGreen
            STA_Cmdrs.Text = "VERIFIED"
        End If
        If Status_Personal = 1 And DB_indicator.Visible = False Then
            STA_Cmdrs.ForeColor = Color.White
            If ENT_Cmdrs.Text = "0" Then
                STA_Cmdrs.Text = "-------"
            Else
                STA_Cmdrs.Text = "UNVERIFIED"
            End If
        End If
        If Status_Personal = -1 Then
            STA_Cmdrs.ForeColor = Color.Red
            STA_Cmdrs.Text = "ERROR"
        End If
        If Status_Personal = -2 Then
            STA_Cmdrs.ForeColor = Color.Red
            STA_Cmdrs.Text = "MISSING"
        End If

        ' Bookmarks uses the same rules, with the STA_Bookmarks and ENT_Bookmarks pair.
        If Status_Bookmarks = 2 Then
            STA_Bookmarks.ForeColor = Color.LimeGreen
            STA_Bookmarks.Text = "VERIFIED"
        End If
        If Status_Bookmarks = 1 And DB_indicator.Visible = False Then
            STA_Bookmarks.ForeColor = Color.White
            If ENT_Bookmarks.Text = "0" Then
                STA_Bookmarks.Text = "-------"
            Else
                STA_Bookmarks.Text = "UNVERIFIED"
            End If
        End If
        If Status_Bookmarks = -1 Then
            STA_Bookmarks.ForeColor = Color.Red
            STA_Bookmarks.Text = "ERROR"
        End If
        If Status_Bookmarks = -2 Then
            STA_Bookmarks.ForeColor = Color.Red
            STA_Bookmarks.Text = "MISSING"
        End If

        ' The Wares code reflects Resources.db, but painting follows the same rules through
        ' STA_Wares and ENT_Wares.
        If Status_Wares = 2 Then
            STA_Wares.ForeColor = Color.LimeGreen
            STA_Wares.Text = "VERIFIED"
        End If
        If Status_Wares = 1 And DB_indicator.Visible = False Then
            STA_Wares.ForeColor = Color.White
            If ENT_Wares.Text = "0" Then
                STA_Wares.Text = "-------"
            Else
                STA_Wares.Text = "UNVERIFIED"
            End If
        End If
        If Status_Wares = -1 Then
            STA_Wares.ForeColor = Color.Red
            STA_Wares.Text = "ERROR"
        End If
        If Status_Wares = -2 Then
            STA_Wares.ForeColor = Color.Red
            STA_Wares.Text = "MISSING"
        End If

        ' Panel is painted the same way. Its code tracks Panel.db in Check_DBFiles.
        If Status_Panel = 2 Then
            STA_Panel.ForeColor = Color.LimeGreen
            STA_Panel.Text = "VERIFIED"
        End If
        If Status_Panel = 1 And DB_indicator.Visible = False Then
            STA_Panel.ForeColor = Color.White
            If ENT_Panel.Text = "0" Then
                STA_Panel.Text = "-------"
            Else
                STA_Panel.Text = "UNVERIFIED"
            End If
        End If
        If Status_Panel = -1 Then
            STA_Panel.ForeColor = Color.Red
            STA_Panel.Text = "ERROR"
        End If
        If Status_Panel = -2 Then
            STA_Panel.ForeColor = Color.Red
            STA_Panel.Text = "MISSING"
        End If

        ' Explorations is the last of the fourteen blocks, so the DoEvents call below runs only
        ' after every label has been updated.
        If Status_Explorations = 2 Then
            STA_Explorations.ForeColor = Color.LimeGreen
            STA_Explorations.Text = "VERIFIED"
        End If
        If Status_Explorations = 1 And DB_indicator.Visible = False Then
            STA_Explorations.ForeColor = Color.White
            If ENT_Explorations.Text = "0" Then
                STA_Explorations.Text = "-------"
            Else
                STA_Explorations.Text = "UNVERIFIED"
            End If
        End If
        If Status_Explorations = -1 Then
            STA_Explorations.ForeColor = Color.Red
            STA_Explorations.Text = "ERROR"
        End If
        If Status_Explorations = -2 Then
            STA_Explorations.ForeColor = Color.Red
            STA_Explorations.Text = "MISSING"
        End If

        ' Processes pending window messages so the new texts and colours are painted at once, even
        ' when this runs in the middle of longer work on the UI thread.
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Refreshes every Status_ code from the presence of its file, then preselects each database
    ''' that is missing or in error, then repaints the status labels.
    ''' </summary>
    Public Sub Check_DBFiles()

        ' An existing file only lifts 0 to 1, so a code already at 2 or -1 survives a re-check. A
        ' missing file always sets -2, overriding even VERIFIED or ERROR.
        If File.Exists(AppPath & "\DB\VELRELIN_Stars.db") Then
            ' Worked case: Status_Stars is 0 and the file exists, so it becomes 1 and Check_Status
            ' later paints UNVERIFIED or dashes. Had it been 2, it would stay 2 and keep showing
            ' VERIFIED.
            If Status_Stars = 0 Then Status_Stars = 1
        Else
            ' File.Exists also returns False for a path that is invalid or cannot be accessed, so
            ' such a path is reported as MISSING, just like an absent file.
            Status_Stars = -2
        End If

        If File.Exists(AppPath & "\DB\VELRELIN_Cartography.db") Then
            ' A -2 here later preselects Selected_Carto, whose name differs from the
            ' Status_Cartography code that drives it.
            If Status_Cartography = 0 Then Status_Cartography = 1
        Else
            Status_Cartography = -2
        End If

        ' The Markets code follows VELRELIN_RMarkets.db, a file name that differs from its Status_
        ' and Selected_ names.
        If File.Exists(AppPath & "\DB\VELRELIN_RMarkets.db") Then
            If Status_Markets = 0 Then Status_Markets = 1
        Else
            Status_Markets = -2
        End If

        ' UMarkets is checked separately from Markets, so one of the two can be missing while the
        ' other is present.
        If File.Exists(AppPath & "\DB\VELRELIN_UMarkets.db") Then
            If Status_UMarkets = 0 Then Status_UMarkets = 1
        Else
            Status_UMarkets = -2
        End If

        ' Each check writes only its own code, so the order of these checks does not affect the
        ' result.
        If File.Exists(AppPath & "\DB\VELRELIN_Locations.db") Then
            If Status_Locations = 0 Then Status_Locations = 1
        Else
            Status_Locations = -2
        End If

        ' Logbook, Missions, History and Explorations are looked up under Player.Folder; every
        ' other database is looked up under AppPath.
        If File.Exists(Player.Folder & "\DB\VELRELIN_Logbook.db") Then
            ' Because Player.Folder and AppPath are joined with "\DB\" separately, the four player
            ' databases can be present or missing independently of the shared ones.
            If Status_Logbook = 0 Then Status_Logbook = 1
        Else
            Status_Logbook = -2
        End If

        If File.Exists(AppPath & "\DB\VELRELIN_Personal.db") Then
            ' A missing VELRELIN_Personal.db sets -2, and the block below then preselects
            ' Selected_Personal.
            If Status_Personal = 0 Then Status_Personal = 1
        Else
            Status_Personal = -2
        End If

        If File.Exists(AppPath & "\DB\VELRELIN_Bookmarks.db") Then
            ' Bookmarks follows the same rule: a present file only lifts 0 to 1.
            If Status_Bookmarks = 0 Then Status_Bookmarks = 1
        Else
            Status_Bookmarks = -2
        End If

        ' The Wares status follows Resources.db and the Panel status follows Panel.db, neither
        ' with the VELRELIN_ prefix the other files use.
        If File.Exists(AppPath & "\DB\Resources.db") Then
            ' This method never produces a 2 for any database. VERIFIED can therefore only come
            ' from a code that already held 2 when the method started.
            If Status_Wares = 0 Then Status_Wares = 1
        Else
            Status_Wares = -2
        End If

        If File.Exists(AppPath & "\DB\Panel.db") Then
            ' Panel.db is judged like the others: -2 when it is absent, otherwise the code is
            ' lifted only from 0.
            If Status_Panel = 0 Then Status_Panel = 1
        Else
            Status_Panel = -2
        End If

        If File.Exists(AppPath & "\DB\VELRELIN_Factions.db") Then
            ' Factions sits under AppPath, unlike the Player.Folder files that follow.
            If Status_Factions = 0 Then Status_Factions = 1
        Else
            Status_Factions = -2
        End If

        If File.Exists(Player.Folder & "\DB\VELRELIN_Missions.db") Then
            ' Missions is the second of the four files looked up under Player.Folder.
            If Status_Missions = 0 Then Status_Missions = 1
        Else
            Status_Missions = -2
        End If

        If File.Exists(Player.Folder & "\DB\VELRELIN_History.db") Then
            ' A missing History file sets -2, which later preselects Selected_History.
            If Status_History = 0 Then Status_History = 1
        Else
            Status_History = -2
        End If

        If File.Exists(Player.Folder & "\DB\VELRELIN_Explorations.db") Then
            ' After this last check, every code is either its earlier non-zero value with the file
            ' present, or 1, or -2.
            If Status_Explorations = 0 Then Status_Explorations = 1
        Else
            Status_Explorations = -2
        End If


        ' Runs only when at least one code is negative. -1 counts the same as -2 here, so a
        ' database in error is preselected just like a missing one. When every code is 0 or above,
        ' the user's current selection is left untouched.
        If Status_Bookmarks < 0 Or
           Status_Cartography < 0 Or
           Status_Explorations < 0 Or
           Status_Factions < 0 Or
           Status_History < 0 Or
           Status_Locations < 0 Or
           Status_Logbook < 0 Or
           Status_Markets < 0 Or
           Status_Missions < 0 Or
           Status_Panel < 0 Or
           Status_Personal < 0 Or
           Status_Stars < 0 Or
           Status_UMarkets < 0 Or
           Status_Wares < 0 Then
            ' Everything is cleared first so that only the negative entries end up selected, which
            ' discards whatever the user had picked. Selected_Backups, Selected_CartoPics and
            ' Selected_Routes are not touched.
            Selected_All = False
            ' Worked case: only Status_Logbook is -2 and the rest are 1. After this block,
            ' Selected_Logbook alone is True and Selected_All is False.
            Selected_Stars = False
            Selected_Markets = False
            Selected_UMarkets = False
            Selected_Bookmarks = False
            Selected_Locations = False
            Selected_Logbook = False
            Selected_Panel = False
            Selected_Personal = False
            Selected_Wares = False
            Selected_Factions = False
            Selected_Missions = False
            Selected_History = False
            Selected_Carto = False
            Selected_Explorations = False
            ' Unlike the click handlers, this method does not call Check_CHK after changing the
            ' Selected_ flags.
            If Status_Stars < 0 Then Selected_Stars = True
            If Status_Markets < 0 Then Selected_Markets = True
            If Status_UMarkets < 0 Then Selected_UMarkets = True
            If Status_Bookmarks < 0 Then Selected_Bookmarks = True
            If Status_Locations < 0 Then Selected_Locations = True
            If Status_Logbook < 0 Then Selected_Logbook = True
            If Status_Panel < 0 Then Selected_Panel = True
            If Status_Personal < 0 Then Selected_Personal = True
            If Status_Wares < 0 Then Selected_Wares = True
            If Status_Factions < 0 Then Selected_Factions = True
            If Status_Missions < 0 Then Selected_Missions = True
            If Status_History < 0 Then Selected_History = True
            ' Status_Cartography sets Selected_Carto, the same flag that the Cartography row
            ' toggles.
            If Status_Cartography < 0 Then Selected_Carto = True
            If Status_Explorations < 0 Then Selected_Explorations = True

        End If

        ' Labels are repainted only after every code has its final value for this pass.
        Check_Status()

    End Sub


    ''' <summary>
    ''' Toggles the fourteen database selections together. It keys on Selected_All rather than on
    ''' their current values. For example, once a single row has been deselected, which clears
    ''' Selected_All, the next click here selects all fourteen. Backups, CartoPics and Routes are
    ''' left out. Clicks are ignored, with no sound, while DB_indicator is visible.
    ''' </summary>
    Private Sub CHK_All_Click(sender As Object, e As EventArgs) Handles CHK_All.Click
        ' While DB_indicator is visible, the click is dropped entirely: no sound, no flag change
        ' and no Check_CHK call.
        If DB_indicator.Visible = False Then
            ' Play_Click runs once for each accepted click, before any flag changes.
            Play_Click()
            ' Worked case: all fourteen were selected and Stars was then deselected, so
            ' Selected_All is False. This branch therefore runs and reselects Stars along with the
            ' other thirteen.
            If Selected_All = False Then
                Selected_All = True
                Selected_Stars = True
                Selected_Markets = True
                Selected_UMarkets = True
                Selected_Bookmarks = True
                Selected_Locations = True
                Selected_Logbook = True
                Selected_Panel = True
                Selected_Personal = True
                Selected_Wares = True
                Selected_Factions = True
                Selected_History = True
                Selected_Missions = True
                Selected_Carto = True
                Selected_Explorations = True
            Else
                ' Clearing resets Selected_All too, so the next click takes the select branch
                ' again.
                Selected_All = False
                Selected_Stars = False
                Selected_Markets = False
                Selected_UMarkets = False
                Selected_Bookmarks = False
                Selected_Locations = False
                Selected_Logbook = False
                Selected_Panel = False
                Selected_Personal = False
                Selected_Wares = False
                Selected_Factions = False
                Selected_History = False
                Selected_Missions = False
                Selected_Carto = False
                Selected_Explorations = False
            End If
            ' Check_CHK is called once, after all fifteen flags hold their new values.
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Each row handler is wired to the checkbox and to the status, count and two text labels of
    ''' the same row, so a click anywhere on the row toggles it. Deselecting clears Selected_All so
    ''' that the next CHK_All click selects everything again. Selecting never sets Selected_All,
    ''' even when it completes the set.
    ''' </summary>
    Private Sub CHK_Stars_Click(sender As Object, e As EventArgs) Handles CHK_Stars.Click, STA_Stars.Click, ENT_Stars.Click, TXT_Stars.Click, TXT_StarsFile.Click
        ' This is the same guard as in CHK_All: nothing happens while DB_indicator is visible.
        If DB_indicator.Visible = False Then
            Play_Click()
            ' Worked case: with all fourteen selected and Selected_All True, a click here clears
            ' Stars and Selected_All. A second click sets Stars again but leaves Selected_All
            ' False, so the next CHK_All click selects everything instead of clearing.
            If Selected_Stars = False Then
                Selected_Stars = True
            Else
                ' On every deselect, Selected_All is cleared before the row flag.
                Selected_All = False
                Selected_Stars = False
            End If
            ' Check_CHK runs after every accepted toggle, in either direction.
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' sender is never read, so the checkbox and all four labels behave identically.
    ''' </summary>
    Private Sub CHK_Markets_Click(sender As Object, e As EventArgs) Handles CHK_Markets.Click, STA_Markets.Click, ENT_Markets.Click, TXT_Markets.Click, TXT_MarketsFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Markets = False Then
                Selected_Markets = True
            Else
                Selected_All = False
                Selected_Markets = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' UMarkets toggles independently of Markets, and selecting one never touches the other.
    ''' </summary>
    Private Sub CHK_UMarkets_Click(sender As Object, e As EventArgs) Handles CHK_UMarkets.Click, STA_UMarkets.Click, ENT_UMarkets.Click, TXT_UMarkets.Click, TXT_UMarketsFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_UMarkets = False Then
                Selected_UMarkets = True
            Else
                Selected_All = False
                Selected_UMarkets = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Locations follows the shared row pattern: the guard, then a sound, then the toggle, then
    ''' Check_CHK.
    ''' </summary>
    Private Sub CHK_Locations_Click(sender As Object, e As EventArgs) Handles CHK_Locations.Click, STA_Locations.Click, ENT_Locations.Click, TXT_Locations.Click, TXT_LocationsFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Locations = False Then
                Selected_Locations = True
            Else
                Selected_All = False
                Selected_Locations = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Logbook toggles only Selected_Logbook, even though its file lives under Player.Folder rather
    ''' than AppPath.
    ''' </summary>
    Private Sub CHK_Logbook_Click(sender As Object, e As EventArgs) Handles CHK_Logbook.Click, STA_Logbook.Click, ENT_Logbook.Click, TXT_Logbook.Click, TXT_LogbookFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Logbook = False Then
                Selected_Logbook = True
            Else
                Selected_All = False
                Selected_Logbook = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' The Personal selection is toggled from the Cmdrs row controls.
    ''' </summary>
    Private Sub CHK_Personal_Click(sender As Object, e As EventArgs) Handles CHK_Cmdrs.Click, STA_Cmdrs.Click, ENT_Cmdrs.Click, TXT_Cmdrs.Click, TXT_CmdrsFile.Click
        ' Deselecting Personal clears Selected_All, just as the other thirteen rows do.
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Personal = False Then
                Selected_Personal = True
            Else
                Selected_All = False
                Selected_Personal = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Bookmarks is one of the fourteen flags that CHK_All and Check_DBFiles also set.
    ''' </summary>
    Private Sub CHK_Bookmarks_Click(sender As Object, e As EventArgs) Handles CHK_Bookmarks.Click, STA_Bookmarks.Click, ENT_Bookmarks.Click, TXT_Bookmarks.Click, TXT_BookmarksFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Bookmarks = False Then
                Selected_Bookmarks = True
            Else
                Selected_All = False
                Selected_Bookmarks = False
            End If
            Check_CHK()
        End If
    End Sub


    Private Sub CHK_Wares_Click(sender As Object, e As EventArgs) Handles CHK_Wares.Click, STA_Wares.Click, ENT_Wares.Click, TXT_Wares.Click, TXT_WaresFile.Click
        ' Besides the DB_indicator guard, Wares clicks are also ignored while AzIMPRares equals
        ' 137, leaving the selection and sound unchanged.
        If DB_indicator.Visible = False AndAlso AzIMPRares <> 137 Then
            ' Play_Click sounds only when both guard conditions pass.
            Play_Click()
            If Selected_Wares = False Then
                Selected_Wares = True
            Else
                Selected_All = False
                Selected_Wares = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Panel toggles only Selected_Panel, and Check_CHK follows.
    ''' </summary>
    Private Sub CHK_Panel_Click(sender As Object, e As EventArgs) Handles CHK_Panel.Click, STA_Panel.Click, ENT_Panel.Click, TXT_Panel.Click, TXT_PanelFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Panel = False Then
                Selected_Panel = True
            Else
                Selected_All = False
                Selected_Panel = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' The Cartography row toggles Selected_Carto.
    ''' </summary>
    Private Sub CHK_Cartography_Click(sender As Object, e As EventArgs) Handles CHK_Cartography.Click, STA_Cartography.Click, ENT_Cartography.Click, TXT_Cartography.Click, TXT_CartographyFile.Click
        ' Selected_Carto is the flag that Check_DBFiles preselects when Status_Cartography is
        ' negative.
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Carto = False Then
                Selected_Carto = True
            Else
                Selected_All = False
                Selected_Carto = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Factions follows the shared row pattern with no extra guard.
    ''' </summary>
    Private Sub CHK_Factions_Click(sender As Object, e As EventArgs) Handles CHK_Factions.Click, STA_Factions.Click, ENT_Factions.Click, TXT_Factions.Click, TXT_FactionsFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Factions = False Then
                Selected_Factions = True
            Else
                Selected_All = False
                Selected_Factions = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Missions toggles independently of History, although both files are looked up under
    ''' Player.Folder.
    ''' </summary>
    Private Sub CHK_Missions_Click(sender As Object, e As EventArgs) Handles CHK_Missions.Click, STA_Missions.Click, ENT_Missions.Click, TXT_Missions.Click, TXT_MissionsFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Missions = False Then
                Selected_Missions = True
            Else
                Selected_All = False
                Selected_Missions = False
            End If
            Check_CHK()
        End If
    End Sub


    ''' <summary>
    ''' Deselecting History clears Selected_All, so CHK_All will select everything on its next
    ''' click.
    ''' </summary>
    Private Sub CHK_History_Click(sender As Object, e As EventArgs) Handles CHK_History.Click, STA_History.Click, ENT_History.Click, TXT_History.Click, TXT_HistoryFile.Click
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_History = False Then
                Selected_History = True
            Else
                Selected_All = False
                Selected_History = False
            End If
            Check_CHK()
        End If
    End Sub

    Private Sub CHK_Explorations_Click(sender As Object, e As EventArgs) Handles CHK_Explorations.Click, STA_Explorations.Click, ENT_Explorations.Click, TXT_Explorations.Click, TXT_ExplorationsFile.Click
        ' Explorations is the last of the fourteen rows that CHK_All covers.
        If DB_indicator.Visible = False Then
            Play_Click()
            If Selected_Explorations = False Then
                Selected_Explorations = True
            Else
                Selected_All = False
                Selected_Explorations = False
            End If
            Check_CHK()
        End If
    End Sub

    ''' <summary>
    ''' Backups, CartoPics and Routes accept clicks only when TXT_Database does not read "LOCAL
    ''' DATABASE". Their handlers never touch Selected_All, because CHK_All does not cover them.
    ''' </summary>
    Private Sub CHK_Backups_Click(sender As Object, e As EventArgs) Handles CHK_Backups.Click, STA_Backups.Click, ENT_Backups.Click, TXT_Backups.Click, TXT_BackupsFolder.Click
        ' Worked case: with TXT_Database reading "LOCAL DATABASE", a click on any Backups row
        ' control plays no sound and leaves Selected_Backups as it was. Any other text lets the
        ' toggle run.
        If DB_indicator.Visible = False And TXT_Database.Text <> "LOCAL DATABASE" Then
            Play_Click()
            If Selected_Backups = False Then
                Selected_Backups = True
            Else
                ' Deselecting here leaves Selected_All untouched, since Backups is outside the set
                ' that CHK_All controls.
                Selected_Backups = False
            End If
            Check_CHK()
        End If
    End Sub


    Private Sub CHK_CartoPics_Click(sender As Object, e As EventArgs) Handles CHK_CartoPics.Click, STA_CartoPics.Click, ENT_CartoPics.Click, TXT_CartoPics.Click, TXT_CartoPicsFolder.Click
        ' Selected_CartoPics is separate from Selected_Carto, so this row never changes the
        ' Cartography selection, and Check_DBFiles never preselects it.
        If DB_indicator.Visible = False And TXT_Database.Text <> "LOCAL DATABASE" Then
            Play_Click()
            If Selected_CartoPics = False Then
                Selected_CartoPics = True
            Else
                Selected_CartoPics = False
            End If
            Check_CHK()
        End If
    End Sub


    Private Sub CHK_Routes_Click(sender As Object, e As EventArgs) Handles CHK_Routes.Click, STA_Routes.Click, ENT_Routes.Click, TXT_Routes.Click, TXT_RoutesFolder.Click
        ' Routes uses the same two-part guard as Backups and CartoPics.
        If DB_indicator.Visible = False And TXT_Database.Text <> "LOCAL DATABASE" Then
            Play_Click()
            If Selected_Routes = False Then
                Selected_Routes = True
            Else
                Selected_Routes = False
            End If
            ' Check_CHK follows each accepted toggle here too, just as it does in the database
            ' rows.
            Check_CHK()
        End If
    End Sub


End Class
