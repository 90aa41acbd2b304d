Imports System.Data.SQLite

' The Route Planner's route files, loaded as the user loads them: the load button, its file dialog
' and the route file chosen in the ROUTES folder beside the template Route.velrelin.
<Collection("Main program state")>
Public Class RoutePlannerTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "routeplannertest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "ROUTES"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "ROUTES/Route.velrelin"), Path.Combine(Root, "ROUTES/Route.velrelin"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.DatabaseOpen.Routes = False
    End Sub

    Function Sqlite(file As String, sql As String) As List(Of String)
        Dim rows As New List(Of String)
        Using con As New SQLiteConnection("Data Source=" & file & ";")
            con.Open()
            Using cmd As New SQLiteCommand(sql, con), r = cmd.ExecuteReader()
                While r.Read()
                    rows.Add(String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(c) r.GetValue(c).ToString())))
                End While
            End Using
        End Using
        Return rows
    End Function

    ' The load button with this file: once the file dialog shows, the path goes into its file name
    ' box and Open is pressed; a message box the load shows is closed at the next tick.
    Shared Sub Load(panel As Panel_Route_Planner, file As String)
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text.StartsWith("Select the"))
                               If dialog IsNot Nothing Then
                                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = file
                                   dialog.BeginInvoke(New Action(AddressOf dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick))
                               Else
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Visible AndAlso Not TypeOf o Is Panel_Route_Planner).ToList()
                                       f.Close()
                                   Next
                               End If
                           End Sub
        t.Start()
        Dim control = panel.Controls.Find("BTN_Load", True)(0)
        Try
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        Finally
            t.Stop()
        End Try
    End Sub

    ' A route file of an older layout, without the profit column, whose first leg has no distance:
    ' its import fails, and the file keeps its two legs as they were.
    <Fact>
    Sub Load_ARouteFileThatFailsToImport_LeavesTheFileAsItWas()
        Dim file = Path.Combine(Root, "ROUTES", "old.db")
        Sqlite(file, "CREATE TABLE public_RouteData (`ID` INTEGER PRIMARY KEY, `StationID` INTEGER, `StarID` INTEGER, `Distance` REAL, `SGoodID` INTEGER, `SPrice` INTEGER, `BGoodID` INTEGER, `BPrice` INTEGER, `Balance` INTEGER);" &
                     "INSERT INTO public_RouteData VALUES (1, NULL, NULL, NULL, 3, 100, 4, 200, 100), (2, 12, 22, 8.5, 4, 300, 3, 150, 150)")
        Dim before = Sqlite(file, "SELECT * FROM public_RouteData ORDER BY ID")

        Using panel As New Panel_Route_Planner()
            Dim slots = CType(GetType(Panel_Route_Planner).GetField("SPanel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(panel), Panel())
            For n = 1 To 6
                slots(n - 1) = CType(panel.Controls.Find("Station_Panel" & n, True)(0), Panel)
            Next
            Load(panel, file)
        End Using

        Assert.Equal(before, Sqlite(file, "SELECT * FROM public_RouteData ORDER BY ID"))
    End Sub

    ' The name search with a square bracket typed into it, for a star and for a station: the names
    ' holding the typed text are offered.
    <Fact>
    Sub NameSearch_ABracketTypedIsReadAsItself()
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.Saving = False
        Using panel As New Panel_Route_Planner()
            Dim markets As New DataTable
            markets.Columns.Add("MarketName")
            markets.Columns.Add("StarName")
            markets.Rows.Add("HUB [2]", "LAVE [2]")
            markets.Rows.Add("RAY GATEWAY", "DIAGUANDRI")
            GetType(Panel_Route_Planner).GetField("Database_Markets", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(panel, markets)
            Dim offered = Function(label As String, typed As String)
                              panel.Show_TB_Name(panel.Controls.Find(label, True)(0))
                              panel.TB_Name.Text = typed
                              Return panel.LV_Names.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
                          End Function
            Assert.Equal({"LAVE [2]"}, offered("Value_StarName1", "E [2"))
            Assert.Equal({"HUB [2]"}, offered("Value_StationName1", "B [2]"))
        End Using
    End Sub

End Class
