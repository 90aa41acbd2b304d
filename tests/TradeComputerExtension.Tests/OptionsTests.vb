Imports System.Data.SQLite

' Panels of the overlay, through their own routines: the Notes panel's star system notes (a search
' entered in TB_Enter, Setup_Notes building the tree, Save_Notes writing the note box back), and the
' Options panel's panel positions (a panel chosen from LB_Panels, an X or Y typed into TB_Value).
<Collection("Main program state")>
Public Class OptionsTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "optionstest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.SoundOn = False
        MD_VELRELIN_Vars.VELRELIN_start = False
    End Sub

    Function Sqlite(file As String, sql As String) As List(Of String)
        Dim rows As New List(Of String)
        Using con As New SQLiteConnection("Data Source=" & Path.Combine(Root, file) & ";")
            con.Open()
            Using cmd As New SQLiteCommand(sql, con), r = cmd.ExecuteReader()
                While r.Read()
                    rows.Add(CStr(r.GetValue(0)))
                End While
            End Using
        End Using
        Return rows
    End Function

    Shared Sub Raise(control As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ' Two noted systems that a star search for "LA" finds, ALAMO first; the commander is in LAVE, the
    ' second. The tree selects LAVE and shows its note, and a note typed and saved goes to LAVE, not
    ' to the first row.
    <Fact>
    Sub Notes_ASavedNoteGoesToTheSelectedSystemOnly()
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_Stars.tdm"), Path.Combine(Root, "DB/VELRELIN_Stars.db"))
        Sqlite("DB/VELRELIN_Stars.db", "INSERT INTO public_Stars (ID, StarName, X, Y, Z, Note) VALUES (1, 'ALAMO', 0, 0, 0, 'alamo note'), (2, 'LAVE', 75.75, 48.75, 70.75, 'lave note')")
        MD_VELRELIN_Vars.AzDBStars = 2
        MD_VELRELIN_Vars.Ar_DBStars = New Object(2, 19) {}
        For Each s In {({1, "ALAMO", 0, "alamo note"}), ({2, "LAVE", 75.75, "lave note"})}
            MD_VELRELIN_Vars.Ar_DBStars(s(0), 1) = s(0)
            MD_VELRELIN_Vars.Ar_DBStars(s(0), 2) = s(1)
            MD_VELRELIN_Vars.Ar_DBStars(s(0), 3) = s(2)
            MD_VELRELIN_Vars.Ar_DBStars(s(0), 4) = 0
            MD_VELRELIN_Vars.Ar_DBStars(s(0), 5) = 0
            MD_VELRELIN_Vars.Ar_DBStars(s(0), 7) = s(3)
        Next
        MD_VELRELIN_Vars.Current.StarName = "LAVE"
        MD_VELRELIN_Vars.DatabaseOpen.Stars = False

        Using panel As New Panel_Notes()
            Assert.NotEqual(IntPtr.Zero, panel.Handle)
            ' The root label, as Panel_Notes_Load sets it (the rest of the load places the panel).
            GetType(Panel_Notes).GetField("CL_StarSystems", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(panel, MD_VELRELIN_Functions.CheckLang("STAR SYSTEMS"))
            panel.MainBTNsID = 2
            Raise(panel.Value_StarSystem, "OnClick", EventArgs.Empty)
            panel.TB_Enter.Text = "LA"
            Raise(panel.TB_Enter, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))

            Assert.Equal(2, panel.AzFTRNotes)
            Assert.Equal("LAVE", panel.NoteListView.SelectedNode.Text)
            Assert.Equal("lave note", panel.TB_Notebox.Text)

            panel.TB_Notebox.Text = "lave note, sold here"
            panel.Save_Notes()

            ' Without a search, in a system that has no note: no row is selected, and a note typed
            ' into the box and saved goes to no other system.
            MD_VELRELIN_Vars.Current.StarName = "LEESTI"
            panel.Search_Reset()
            panel.Setup_Notes()
            Assert.Equal(0, panel.NoteListView.SelectedNode.Level)
            panel.TB_Notebox.Text = "leesti note"
            panel.Save_Notes()
        End Using

        Assert.Equal({"alamo note", "lave note, sold here"}, Sqlite("DB/VELRELIN_Stars.db", "SELECT Note FROM public_Stars ORDER BY ID"))
        Assert.Equal("alamo note", MD_VELRELIN_Vars.Ar_DBStars(1, 7))
    End Sub

    ' The panel position list: choosing MISSIONS shows where the missions panel stands in X and Y.
    <Fact>
    Sub PanelPosition_ChoosingMissionsShowsItsPlace()
        Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_Missions.Location = New System.Drawing.Point(345, 123)

        Using panel As New Panel_Options()
            Raise(panel.BTN_PanelPosition, "OnClick", EventArgs.Empty)
            panel.LB_Panels.SelectedItem = "MISSIONS"

            Assert.Equal({"345", "123"}, {panel.Value_X.Text, panel.Value_Y.Text})
        End Using
    End Sub

    ' The camera's position in the same list: an X typed for it moves the camera across (its Left),
    ' not down.
    <Fact>
    Sub PanelPosition_AnXTypedForTheCameraSetsItsLeft()
        Global.Trade_Computer_Extension.My.MySettings.Default.CamLeft = 100
        Global.Trade_Computer_Extension.My.MySettings.Default.CamTop = 200

        Using panel As New Panel_Options()
            Raise(panel.BTN_PanelPosition, "OnClick", EventArgs.Empty)
            panel.LB_Panels.SelectedItem = "CAMERA"
            Raise(panel.Value_X, "OnClick", EventArgs.Empty)
            panel.TB_Value.Text = "500"
            Raise(panel.TB_Value, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        End Using

        Assert.Equal({500, 200}, {Global.Trade_Computer_Extension.My.MySettings.Default.CamLeft, Global.Trade_Computer_Extension.My.MySettings.Default.CamTop})
    End Sub

End Class
