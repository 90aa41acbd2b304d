' The Cartography panel's system map, through its own routines: Create_StarSystemData builds the star
' and barycentre tables from the stars the journal's scans stored (Ar_CartoStars: column 1 the system,
' 2 the name, 6 the radius, 16 the BodyID, 17 the barycentre chain of the scan's Parents), and
' Show_StarSystemData draws the stars and the brackets that join the members of each barycentre.
<Collection("Main program state")>
Public Class CartographyTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "cartotest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Root)
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.Ar_DBPanel = New Object(20, 7) {}
        MD_VELRELIN_Vars.Ar_DBPanel(5, 5) = 100
        MD_VELRELIN_Vars.AzCartoBodies = 0
        MD_VELRELIN_Vars.Ar_CartoBodies = New Object(0, 40) {}
        MD_VELRELIN_Vars.AzDBStars = 1
        MD_VELRELIN_Vars.Ar_DBStars = New Object(1, 19) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 1) = 1
        MD_VELRELIN_Vars.Ar_DBStars(1, 2) = "TEST SYSTEM"
    End Sub

    ' The stars of system 1, each as a scan stores it: name, BodyID, barycentre chain.
    Sub ScannedStars(ParamArray stars As Object())
        MD_VELRELIN_Vars.AzCartoStars = stars.Length \ 3
        MD_VELRELIN_Vars.Ar_CartoStars = New Object(stars.Length \ 3, 24) {}
        For s = 1 To stars.Length \ 3
            MD_VELRELIN_Vars.Ar_CartoStars(s, 1) = 1
            MD_VELRELIN_Vars.Ar_CartoStars(s, 2) = stars(3 * s - 3)
            MD_VELRELIN_Vars.Ar_CartoStars(s, 4) = "K"
            MD_VELRELIN_Vars.Ar_CartoStars(s, 6) = 450000000D
            MD_VELRELIN_Vars.Ar_CartoStars(s, 12) = ""
            MD_VELRELIN_Vars.Ar_CartoStars(s, 16) = stars(3 * s - 2)
            MD_VELRELIN_Vars.Ar_CartoStars(s, 17) = stars(3 * s - 1)
        Next
    End Sub

    ' Two close pairs (B and C, D and E) circle each other (barycentre 1), and a fifth star A circles
    ' that pair of pairs (barycentre 0), numbered as the game numbers a system's bodies. The map
    ' draws a bracket for each pair, one for the pair of pairs, named after its barycentre, and the
    ' outer one from it to A.
    <Fact>
    Sub SystemMap_APairOfPairsBesideAFifthStarGetsItsBracket()
        ScannedStars("TEST B", 3, "2,1,0", "TEST C", 4, "2,1,0", "TEST D", 6, "5,1,0", "TEST E", 7, "5,1,0", "TEST A", 8, "0")

        Using panel As New Panel_Cartography()
            panel.EX_SystemViewID = 1
            panel.Create_StarSystemData()
            panel.Show_StarSystemData()

            Dim bar = Function(id As Integer) panel.Controls.Find("BCY" & id, True)
            Assert.Equal({1, 1, 1, 1}, {bar(2).Length, bar(5).Length, bar(1).Length, bar(0).Length})
            ' The bracket of the pair of pairs runs from the middle of one pair's bracket to the other's.
            Assert.Equal(bar(2)(0).Top + bar(2)(0).Height \ 2, bar(1)(0).Top)
            Assert.Equal(bar(5)(0).Top + bar(5)(0).Height \ 2, bar(1)(0).Top + bar(1)(0).Height)
        End Using
    End Sub

    ' A planet's surface pressure as the scan stores it, in pascals (column 14): the planet panel shows
    ' it in standard atmospheres of 101,325 Pa, so an earth-like 101,325 Pa reads 1.000.
    <Fact>
    Sub PlanetInfo_ShowsThePressureInStandardAtmospheres()
        MD_VELRELIN_Vars.AzCartoBodies = 1
        MD_VELRELIN_Vars.Ar_CartoBodies = New Object(1, 40) {}
        For c = 1 To 40
            MD_VELRELIN_Vars.Ar_CartoBodies(1, c) = 0
        Next
        For Each c In {6, 7, 8, 9, 19, 20, 22, 33}
            MD_VELRELIN_Vars.Ar_CartoBodies(1, c) = ""
        Next
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 1) = 1
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 3) = "TEST SYSTEM 3"
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 14) = 101325D

        Using panel As New Panel_Cartography()
            panel.Info_Body(1)

            Assert.Equal("1.000 " & MD_VELRELIN_Functions.CheckLang("ATMOS"), panel.Controls.Find("INFOB_Value_PlanetPressure", True)(0).Text)
        End Using
    End Sub

    ' A star's orbital period as the scan stores it, in seconds (column 8): the star panel shows a
    ' period of 10 days (864,000 s) in days, not as a hundredth of a year.
    <Fact>
    Sub StarInfo_ShowsAnOrbitOfTenDaysInDays()
        ScannedStars("TEST B", 1, "0")
        For c = 3 To 24
            If c <> 4 AndAlso c <> 12 Then MD_VELRELIN_Vars.Ar_CartoStars(1, c) = 0
        Next
        MD_VELRELIN_Vars.Ar_CartoStars(1, 8) = 864000D

        Using panel As New Panel_Cartography()
            panel.Info_Star(1)

            Assert.StartsWith("10.000 ", panel.Controls.Find("INFOS_Value_StarOrbitPeriod", True)(0).Text)
        End Using
    End Sub

    ' Twelve stars in the system list, re-sorted by name: the name and class labels of the first
    ' draw are disposed, not only taken off the panel, so no window handles gather.
    <Fact>
    Sub SystemList_ReSortingDisposesTheLabelsOfTheLastDraw()
        ScannedStars(Enumerable.Range(1, 12).SelectMany(Function(n) New Object() {"TEST " & ChrW(76 - n), n, "0"}).ToArray())
        For s = 1 To 12
            For c = 3 To 24
                If c <> 4 AndAlso c <> 12 AndAlso c <> 16 AndAlso c <> 17 Then MD_VELRELIN_Vars.Ar_CartoStars(s, c) = 0
            Next
            MD_VELRELIN_Vars.Ar_CartoStars(s, 3) = CDec(s)
        Next

        Using panel As New Panel_Cartography()
            Dim field = Function(name As String) GetType(Panel_Cartography).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            field("CL_Star").SetValue(panel, MD_VELRELIN_Functions.CheckLang("STAR"))
            field("ContentPics").SetValue(panel, Enumerable.Range(1, 10).Select(Function(n) CType(panel.Controls.Find("PIC_Body" & n, True)(0), PictureBox)).ToArray())
            panel.Create_Systemdata(1)
            panel.Sort_SystemData()
            panel.Show_SystemData()
            Dim labels = panel.Controls.Find("ObjName", True).Concat(panel.Controls.Find("ObjType", True)).ToList()

            MD_VELRELIN_Vars.VELRELIN_Color = System.Drawing.Color.Orange
            panel.BTN_SortByDistance.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            OptionsTests.Raise(panel.BTN_SortByName, "OnClick", EventArgs.Empty)

            Assert.Equal(18, labels.Count)
            Assert.All(labels, Sub(l) Assert.True(l.IsDisposed))
        End Using
    End Sub

End Class
