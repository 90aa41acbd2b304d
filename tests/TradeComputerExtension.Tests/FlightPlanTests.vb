' The Cartography panel's flight plan, made as the user makes it on the create page of the
' explorations: a route file taken in with the import button (through its file dialog), a
' predefined route picked from the route list. The star list is the program's own star table
' (Sol and Colonia); the routes go to the commander's exploration database made from its template.
<Collection("Main program state")>
Public Class FlightPlanTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "flightplantest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        Directory.CreateDirectory(Path.Combine(Root, "ROUTES"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_Explorations.tdm"), Path.Combine(Root, "DB/VELRELIN_Explorations.db"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.Player.Folder = Root
        MD_VELRELIN_Vars.DatabaseOpen.Explorations = False
        ' No online lookup is reached: every system of these routes is in the star table.
        Config_File.EDSM_URL = "http://127.0.0.1:9"

        Dim known = New Object(1, 18) {}
        For s = 0 To 1
            For c = 5 To 18
                known(s, c) = DBNull.Value
            Next
        Next
        known(0, 0) = 1 : known(0, 1) = "SOL" : known(0, 2) = 0.0 : known(0, 3) = 0.0 : known(0, 4) = 0.0 : known(0, 17) = 10477373803L
        known(1, 0) = 2 : known(1, 1) = "COLONIA" : known(1, 2) = -9530.5 : known(1, 3) = -910.28125 : known(1, 4) = 19808.125 : known(1, 17) = 3238296097059L
        MD_Tables.Initialize_StarTable(known)
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.Current.StarName = "SOL"
    End Sub

    ' A click on a control of the panel: its Click event runs the handler the panel joined to it.
    Shared Sub Click(panel As Form, name As String)
        Dim control = panel.Controls.Find(name, True)(0)
        Try
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ' The create page opened, then the import button with this file. Once the import's file dialog
    ' shows, the path goes into its file name box and Open is pressed; a dialog still open at the
    ' next tick (the file refused) is closed with any message box over it, and the test fails.
    Sub Import(panel As Panel_Cartography, name As String, ParamArray lines As String())
        Dim file = Path.Combine(Root, "ROUTES", name)
        IO.File.WriteAllLines(file, lines)
        Click(panel, "BTN_CreateExplorationEntry")

        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        Dim pressed As Form = Nothing
        Dim refused = False
        AddHandler t.Tick, Sub()
                               Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text.StartsWith("Select a"))
                               If pressed IsNot Nothing Then
                                   t.Stop()
                                   refused = dialog Is pressed
                                   If refused Then
                                       For Each f In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                                           If Not TypeOf f Is Panel_Cartography Then f.Close()
                                       Next
                                   End If
                               ElseIf dialog IsNot Nothing Then
                                   pressed = dialog
                                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = file
                                   dialog.BeginInvoke(New Action(AddressOf dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick))
                               End If
                           End Sub
        t.Start()
        Click(panel, "BTN_Import")
        Assert.False(refused, "the file dialog took no file")
    End Sub

    Shared Function Shown(panel As Form, name As String) As String
        Return panel.Controls.Find(name, True)(0).Text
    End Function

    ' The route plotter's file, saved under a name without a dash and imported with no exploration
    ' name typed: its systems make the plan, from the first to the last.
    <Fact>
    Sub Import_ARoutePlotterFileNamedWithoutADash_GivesThePlanItsSystems()
        Using panel As New Panel_Cartography()
            Import(panel, "colonia.csv",
                   """System Name"",""Distance To Arrival"",""Distance Remaining"",""Neutron Star"",""Jumps""",
                   """Sol"",""0"",""22000"",""No"",""0""",
                   """Colonia"",""0"",""0"",""No"",""40""")

            Assert.Equal({1, 2}, panel.TMP_FlightPlan.ToArray())
            Assert.Equal({"SOL", "COLONIA"}, {Shown(panel, "Value_StartSystem"), Shown(panel, "Value_EndSystem")})
        End Using
    End Sub

    ' An empty flight plan file is taken in as no plan at all.
    <Fact>
    Sub Import_AnEmptyFlightPlanFile_LeavesThePlanEmpty()
        Using panel As New Panel_Cartography()
            Import(panel, "empty.exp")

            Assert.Empty(panel.TMP_FlightPlan)
        End Using
    End Sub

    ' A road-to-riches file whose bodies all lie in one system is stored as a predefined route of
    ' that one system; picked from the route list on a new create page, it puts the system in the
    ' plan after the empty start.
    <Fact>
    Sub PredefinedRoute_OfOneSystem_IsLoadedIntoThePlan()
        Using panel As New Panel_Cartography()
            Import(panel, "riches-Sol-Sol-1.csv",
                   """System Name"",""Body Name"",""Body Subtype"",""Is Terraformable"",""Distance To Arrival"",""Estimated Scan Value"",""Estimated Mapping Value"",""Jumps""",
                   """Sol"",""Mars"",""High metal content world"",""Yes"",""700"",""50000"",""150000"",""0""",
                   """Sol"",""Venus"",""High metal content world"",""Yes"",""350"",""50000"",""150000"",""0""")
            Dim routes = CType(panel.Controls.Find("LB_Routes", True)(0), ListBox)
            Assert.Equal({"SOL-SOL"}, routes.Items.Cast(Of String)().ToArray())

            Click(panel, "BTN_CreateExplorationEntry")
            routes.SelectedIndex = 0

            Assert.Equal({0, 1}, panel.TMP_FlightPlan.ToArray())
            Assert.Equal("SOL", Shown(panel, "Value_EndSystem"))
        End Using
    End Sub

End Class
