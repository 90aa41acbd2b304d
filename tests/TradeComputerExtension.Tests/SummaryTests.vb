' The summary panels, through their own routines: the side panel's down arrow, which shows while a
' later page of seven entries remains, and a body's lines in the locations block and in the planet
' info, read from the columns the Scan event fills (10 temperature in K, 13 gravity in m/s², 14
' pressure in Pa).
<Collection("Main program state")>
Public Class SummaryTests

    ' Whether a control of the panel is set to show: the panel itself is not shown here.
    Shared Function SetToShow(control As Control) As Boolean
        Return CBool(GetType(Control).GetProperty("VisibleInternal", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(control))
    End Function

    ' A body of 245 K, 12.1 m/s² (1.23 G) and 50662.5 Pa (0.50 atmospheres) in row 1.
    Shared Sub OneBody()
        MD_VELRELIN_Vars.AppPath = Path.GetTempPath()
        MD_VELRELIN_Vars.Ar_CartoBodies = New Object(1, 33) {}
        For c = 1 To 33
            MD_VELRELIN_Vars.Ar_CartoBodies(1, c) = 0
        Next
        For Each c In {2, 3, 6, 7, 8, 9, 33}
            MD_VELRELIN_Vars.Ar_CartoBodies(1, c) = ""
        Next
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 3) = "SOL 3 A"
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 7) = "ICY BODY"
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 10) = 245.0
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 13) = 12.1
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 14) = 50662.5
    End Sub

    ' The side panel holds a number of entries and is scrolled down some pages, then closed and
    ' opened again on that page: the down arrow shows exactly while entries remain after the page.
    <Theory>
    <InlineData(10, 0, True)>
    <InlineData(16, 1, True)>
    <InlineData(12, 1, False)>
    Sub Sum2_DownArrowShowsWhileALaterPageHoldsEntries(entries As Integer, pagesDown As Integer, expected As Boolean)
        MD_VELRELIN_Vars.AzSummary = entries
        MD_VELRELIN_Vars.Ar_Summary = New Object(entries, 4) {}
        For j = 1 To entries
            MD_VELRELIN_Vars.Ar_Summary(j, 1) = 4
            MD_VELRELIN_Vars.Ar_Summary(j, 3) = "SELLER " & j
        Next
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.Ar_DBStars = New Object(1, 8) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 8) = 0
        ' The star types the other tests loaded are put back afterwards.
        Dim starTypes = MD_VELRELIN_Vars.Ar_DBStarTypes
        MD_VELRELIN_Vars.Ar_DBStarTypes = New Object(0, 3) {}
        MD_VELRELIN_Vars.Ar_DBStarTypes(0, 3) = 0
        Dim shown = GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Dim afterScroll, afterReopen As Boolean
        Using panel As New Panel_Sum2()
            shown.SetValue(panel, True)
            panel.Show_Summary()
            For i = 1 To pagesDown
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel.BTN_ScrollDown, {EventArgs.Empty})
            Next
            afterScroll = SetToShow(panel.BTN_ScrollDown)
            panel.Show_Panel()
            afterReopen = SetToShow(panel.BTN_ScrollDown)
            shown.SetValue(panel, False)
        End Using
        MD_VELRELIN_Vars.Ar_DBStarTypes = starTypes

        Assert.Equal({expected, expected}, {afterScroll, afterReopen})
    End Sub

    ' The locations block shows the body's temperature, gravity and pressure in K, G and atmospheres.
    <Fact>
    Sub LocationsBlock_ShowsABodysTemperatureGravityAndPressure()
        OneBody()
        MD_VELRELIN_Vars.AzSummary = 3
        MD_VELRELIN_Vars.Ar_Summary = New Object(3, 4) {}
        MD_VELRELIN_Vars.Ar_Summary(3, 1) = 3
        MD_VELRELIN_Vars.Ar_Summary(3, 2) = 1

        Using panel As New Panel_Summary()
            panel.Fill_SystemLocationsBlock()
            Assert.Equal({"245 °K", "1.23 G", "0.50 " & MD_VELRELIN_Functions.CheckLang("ATMOS")},
                         {panel.Value_Data9Loc1.Text, panel.Value_Data4Loc1.Text, panel.Value_Data8Loc1.Text})
        End Using
    End Sub

    ' The planet info shows the body's temperature, gravity and pressure in K, G and atmospheres.
    <Fact>
    Sub PlanetInfo_ShowsABodysTemperatureGravityAndPressure()
        OneBody()

        Using panel As New Panel_SummaryInfo()
            panel.Show_Planet(1)
            Assert.Equal({"245 °K", "1.23 G", "0.50 " & MD_VELRELIN_Functions.CheckLang("ATMOS")},
                         {panel.Value_Temperature.Text, panel.Value_Gravity.Text, panel.Value_Pressure.Text})
        End Using
    End Sub

End Class
