' Builds a statistical summary of the player's current region and writes it into the
' region-details labels on the navigation form. Star coverage and registered counts come from the
' systems in Ar_RegionBubble. Market and location tallies come from scanning the whole
' Ar_DBRegMarkets and Ar_DBStore tables and keeping rows whose system lies within
' Player.Region_Range. Each block of labels shows either percentages or raw counts, depending on
' whether its toggle button's text is "#".
Imports System.Data.SQLite
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Region Details"

    ''' <summary>
    ''' Does nothing when Player.Region_StarID is 0. Otherwise every label in the three frames is
    ''' rewritten on each call, so it can be re-run after a toggle button changes display mode.
    ''' </summary>
    Public Sub Show_Region_Summary()

        '=== 0 PREPARATIONS
        If Player.Region_StarID = 0 Then Exit Sub

        Dim RG_StarID As Long
        ' Bucket per star status read from Ar_DBStars column 6. Only indices 0 to 4 exist, so a
        ' status outside that range raises an out-of-range error in the coverage loop.
        Dim RG_StarStatus(4) As Long
        ' Sized by AzEconomy, but the display reads indices 1 to 10. AzEconomy must therefore be
        ' at least 10.
        Dim RG_StarEconomy(AzEconomy) As Long
        ' Only indices 1 to 5 are displayed, each mapped to one allegiance label.
        Dim RG_StarAllegiance(AzAllegiance) As Long
        ' Shared tally for markets and locations. Indices 1 to 3 are bumped by market flag columns
        ' and also by location categories. Location category values from Ar_DBStore column 3 must
        ' lie in 0 to 10.
        Dim RG_StarContent(10) As Long
        Dim VR_Counter As Integer
        Dim VR_Unregistered As Integer

        '=== 1 SYSTEM CONTENT

        '--- 1.1A  Calculate Distances of Systems in Region
        L0_Calc_Distance_of_Region()

        '--- 1.2 Unlock and Show Region Behaviors
        FRM_RGD_Systems.Visible = True
        FRM_RGD_Market.Visible = True
        FRM_RGD_Location.Visible = True

        '--- 1.3 Calculate Range
        RGD_VAL_Range.Text = "" & Player.Region_Range & " " & CL_ly

        '--- 1.4A Count Systems
        RGD_VAL_Systems.Text = "" & Ar_RegionBubble.Count

        ' VR_Counter collects column 9 and VR_Unregistered column 0 of Ar_SystemContent for each
        ' system in the bubble. VR_Counter is later the denominator for allegiance and economy
        ' percentages.
        VR_Counter = 0
        VR_Unregistered = 0
        For RG_StarID = 0 To Ar_RegionBubble.Count - 1

            ' Ar_RegionBubble is zero-based and holds system IDs that index Ar_DBStars and
            ' Ar_SystemContent directly.
            Dim SystemID As Integer = Ar_RegionBubble(RG_StarID)

            '--- 1.5 Calculate Data Coverage
            RG_StarStatus(Ar_DBStars(SystemID, 6)) += 1

            '--- 1.4B Count Registered and Unregistered Markets
            VR_Counter += Ar_SystemContent(SystemID, 9)
            VR_Unregistered += Ar_SystemContent(SystemID, 0)

        Next

        '--- 1.6 Calculate Data Coverage Proportion
        If RGD_BTN_SOK.Text = "#" Then

            ' Division is floating point, so an empty bubble yields NaN text rather than an
            ' exception. Example: 3 visited stars out of 8 gives 3 / 8 * 100 = 37.5 %.
            RGD_VAL_Unknown.Text = "" & Round(RG_StarStatus(0) / Ar_RegionBubble.Count * 100, 1) & " %"
            RGD_VAL_Visited.Text = "" & Round(RG_StarStatus(1) / Ar_RegionBubble.Count * 100, 1) & " %"
            RGD_VAL_Scanned.Text = "" & Round(RG_StarStatus(2) / Ar_RegionBubble.Count * 100, 1) & " %"
            RGD_VAL_Explored.Text = "" & Round(RG_StarStatus(3) / Ar_RegionBubble.Count * 100, 1) & " %"
            RGD_VAL_Mapped.Text = "" & Round(RG_StarStatus(4) / Ar_RegionBubble.Count * 100, 1) & " %"

        Else

            ' Count mode prints the raw bucket totals. The five values add up to the number of
            ' systems in the bubble.
            RGD_VAL_Unknown.Text = "" & RG_StarStatus(0)
            RGD_VAL_Visited.Text = "" & RG_StarStatus(1)
            RGD_VAL_Scanned.Text = "" & RG_StarStatus(2)
            RGD_VAL_Explored.Text = "" & RG_StarStatus(3)
            RGD_VAL_Mapped.Text = "" & RG_StarStatus(4)

        End If

        '--- 1.7 Show Progress
        Application.DoEvents()

        '=== 2 MARKETS BASELINE
        Dim VR_Stations As Integer
        Dim VR_Planets As Integer

        VR_Stations = 0
        VR_Planets = 0

        ' L0_Calc_Distance_of_Region runs before this loop, which looks up each market's system
        ' (column 3) in Ar_RegionDistance. The table is one-based and scanned in full. The
        ' comparison is inclusive, so a market exactly at the range limit counts.
        For RG_StarID = 1 To AzDBRegMarkets

            If Ar_RegionDistance(Ar_DBRegMarkets(RG_StarID, 3)) <= Player.Region_Range Then

                ' A type code in column 12 of 13, 14 or 15 counts the market as planetary; any
                ' other value counts as a station.
                If (Ar_DBRegMarkets(RG_StarID, 12) < 13 Or Ar_DBRegMarkets(RG_StarID, 12) > 15) Then
                    VR_Stations += 1
                Else
                    VR_Planets += 1
                End If

                RG_StarAllegiance(Ar_DBRegMarkets(RG_StarID, 6)) += 1
                ' Columns 7 and 8 each add one economy, so a market can count twice. Economy
                ' percentages can therefore sum past 100 %.
                RG_StarEconomy(Ar_DBRegMarkets(RG_StarID, 7)) += 1
                RG_StarEconomy(Ar_DBRegMarkets(RG_StarID, 8)) += 1

                ' Flags equal to 1 in columns 16, 17 and 18 feed content slots 2, 3 and 1. These
                ' slots appear later as outfitting, shipyard and black-market figures.
                If Ar_DBRegMarkets(RG_StarID, 16) = 1 Then RG_StarContent(2) += 1
                If Ar_DBRegMarkets(RG_StarID, 17) = 1 Then RG_StarContent(3) += 1
                If Ar_DBRegMarkets(RG_StarID, 18) = 1 Then RG_StarContent(1) += 1

            End If

        Next

        '--- 2.1 Stations Totals
        RGD_VAL_Markets.Text = "" & VR_Stations + VR_Planets
        ' The registered and unregistered totals come from the bubble loop, not from the
        ' range-filtered market scan above. They can therefore differ from the markets total.
        RGD_VAL_Registered.Text = "" & VR_Counter
        RGD_VAL_Unregistered.Text = "" & VR_Unregistered
        RGD_VAL_Stations.Text = "" & VR_Stations
        RGD_VAL_Planet.Text = "" & VR_Planets

        ' The guard keeps a zero registered count from producing NaN or infinity. Zero text is
        ' written instead, in the current display mode.
        If VR_Counter > 0 Then

            '--- 2.2 Allegiance Proportions
            If RGD_BTN_All.Text = "#" Then

                ' Allegiance shares use VR_Counter as denominator rather than the in-range market
                ' count. Example: 4 of 16 gives 25 %.
                RGD_VAL_Ind.Text = "" & Math.Round(RG_StarAllegiance(4) / VR_Counter * 100, 1) & " %"
                RGD_VAL_All.Text = "" & Math.Round(RG_StarAllegiance(3) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Ana.Text = "" & Math.Round(RG_StarAllegiance(1) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Emp.Text = "" & Math.Round(RG_StarAllegiance(2) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Fed.Text = "" & Math.Round(RG_StarAllegiance(5) / VR_Counter * 100, 1) & " %"

            Else

                RGD_VAL_Ind.Text = "" & RG_StarAllegiance(4)
                RGD_VAL_All.Text = "" & RG_StarAllegiance(3)
                RGD_VAL_Ana.Text = "" & RG_StarAllegiance(1)
                RGD_VAL_Emp.Text = "" & RG_StarAllegiance(2)
                RGD_VAL_Fed.Text = "" & RG_StarAllegiance(5)

            End If

            '--- 2.3 Economy Proportions
            If RGD_BTN_Eco.Text = "#" Then

                ' Each economy label reads a fixed index, and the order of indices does not follow
                ' the order of labels.
                RGD_VAL_High.Text = "" & Math.Round(RG_StarEconomy(3) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Indust.Text = "" & Math.Round(RG_StarEconomy(4) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Refinery.Text = "" & Math.Round(RG_StarEconomy(6) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Extract.Text = "" & Math.Round(RG_StarEconomy(2) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Agri.Text = "" & Math.Round(RG_StarEconomy(1) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Mil.Text = "" & Math.Round(RG_StarEconomy(5) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Col.Text = "" & Math.Round(RG_StarEconomy(10) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Service.Text = "" & Math.Round(RG_StarEconomy(7) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Tour.Text = "" & Math.Round(RG_StarEconomy(9) / VR_Counter * 100, 1) & " %"
                RGD_VAL_Terra.Text = "" & Math.Round(RG_StarEconomy(8) / VR_Counter * 100, 1) & " %"

            Else

                RGD_VAL_High.Text = "" & RG_StarEconomy(3)
                RGD_VAL_Indust.Text = "" & RG_StarEconomy(4)
                RGD_VAL_Refinery.Text = "" & RG_StarEconomy(6)
                RGD_VAL_Extract.Text = "" & RG_StarEconomy(2)
                RGD_VAL_Agri.Text = "" & RG_StarEconomy(1)
                RGD_VAL_Mil.Text = "" & RG_StarEconomy(5)
                RGD_VAL_Col.Text = "" & RG_StarEconomy(10)
                RGD_VAL_Service.Text = "" & RG_StarEconomy(7)
                RGD_VAL_Tour.Text = "" & RG_StarEconomy(9)
                RGD_VAL_Terra.Text = "" & RG_StarEconomy(8)

            End If
        Else

            '--- 2.2 Allegiance Proportions
            If RGD_BTN_All.Text = "#" Then

                ' Even with nothing to divide by, the "#" toggle still decides whether a percent
                ' sign is shown, so the labels' format stays consistent.
                RGD_VAL_Ind.Text = "0 %"
                RGD_VAL_All.Text = "0 %"
                RGD_VAL_Ana.Text = "0 %"
                RGD_VAL_Emp.Text = "0 %"
                RGD_VAL_Fed.Text = "0 %"

            Else

                RGD_VAL_Ind.Text = "0"
                RGD_VAL_All.Text = "0"
                RGD_VAL_Ana.Text = "0"
                RGD_VAL_Emp.Text = "0"
                RGD_VAL_Fed.Text = "0"

            End If

            '--- 2.3 Economy Proportions
            If RGD_BTN_Eco.Text = "#" Then

                RGD_VAL_High.Text = "0 %"
                RGD_VAL_Indust.Text = "0 %"
                RGD_VAL_Refinery.Text = "0 %"
                RGD_VAL_Extract.Text = "0 %"
                RGD_VAL_Agri.Text = "0 %"
                RGD_VAL_Mil.Text = "0 %"
                RGD_VAL_Col.Text = "0 %"
                RGD_VAL_Service.Text = "0 %"
                RGD_VAL_Tour.Text = "0 %"
                RGD_VAL_Terra.Text = "0 %"

            Else

                RGD_VAL_High.Text = "0"
                RGD_VAL_Indust.Text = "0"
                RGD_VAL_Refinery.Text = "0"
                RGD_VAL_Extract.Text = "0"
                RGD_VAL_Agri.Text = "0"
                RGD_VAL_Mil.Text = "0"
                RGD_VAL_Col.Text = "0"
                RGD_VAL_Service.Text = "0"
                RGD_VAL_Tour.Text = "0"
                RGD_VAL_Terra.Text = "0"

            End If

        End If

        '=== 3 LOCATION BASELINE
        Dim VR_SpaceSum As Integer
        Dim VR_LPlanetSum As Integer

        VR_SpaceSum = 0
        VR_LPlanetSum = 0

        ' Location rows are one-based. Column 4 gives the system looked up in Ar_RegionDistance,
        ' using the same inclusive range test as the markets.
        For RG_StarID = 1 To AzStore

            If Ar_RegionDistance(Ar_DBStore(RG_StarID, 4)) <= Player.Region_Range Then

                ' A non-empty column 14 classes the location as planetary; an empty one counts as
                ' space.
                If Ar_DBStore(RG_StarID, 14) <> "" Then

                    VR_LPlanetSum += 1

                Else

                    VR_SpaceSum += 1

                End If

                ' Column 3 picks the content category. Slots 6 to 10 are filled only here, while
                ' slots 1 to 3 also hold the market flags.
                RG_StarContent(Ar_DBStore(RG_StarID, 3)) += 1

            End If

        Next

        '--- 3.1 Location Totals
        RGD_VAL_Locations.Text = "" & (VR_LPlanetSum + VR_SpaceSum)
        RGD_VAL_Space.Text = "" & VR_SpaceSum
        RGD_VAL_LPlanet.Text = "" & VR_LPlanetSum

        ' Only the location count is checked here, even though the percentage denominator below
        ' also adds VR_Counter.
        If (VR_LPlanetSum + VR_SpaceSum) > 0 Then

            '--- 3.2 Location Set Categories
            If RGD_BTN_Loc.Text = "#" Then

                ' Denominator combines registered markets and in-range locations. Example:
                ' VR_Counter 20 plus 5 locations, with 5 in slot 7, gives 5 / 25 * 100 = 20 %.
                RGD_VAL_Outf.Text = "" & Math.Round(RG_StarContent(2) / (VR_Counter + VR_LPlanetSum + VR_SpaceSum) * 100, 1) & " %"
                RGD_VAL_Ship.Text = "" & Math.Round(RG_StarContent(3) / (VR_Counter + VR_LPlanetSum + VR_SpaceSum) * 100, 1) & " %"
                RGD_VAL_Black.Text = "" & Math.Round(RG_StarContent(1) / (VR_Counter + VR_LPlanetSum + VR_SpaceSum) * 100, 1) & " %"
                ' Slots 6 and 10 are merged into the single POI figure, in both display modes.
                RGD_VAL_POI.Text = "" & Math.Round((RG_StarContent(6) + RG_StarContent(10)) / (VR_Counter + VR_LPlanetSum + VR_SpaceSum) * 100, 1) & " %"
                RGD_VAL_CZ.Text = "" & Math.Round(RG_StarContent(7) / (VR_Counter + VR_LPlanetSum + VR_SpaceSum) * 100, 1) & " %"
                RGD_VAL_RE.Text = "" & Math.Round(RG_StarContent(8) / (VR_Counter + VR_LPlanetSum + VR_SpaceSum) * 100, 1) & " %"
                RGD_VAL_BR.Text = "" & Math.Round(RG_StarContent(9) / (VR_Counter + VR_LPlanetSum + VR_SpaceSum) * 100, 1) & " %"

            Else

                RGD_VAL_Outf.Text = "" & RG_StarContent(2)
                RGD_VAL_Ship.Text = "" & RG_StarContent(3)
                RGD_VAL_Black.Text = "" & RG_StarContent(1)
                RGD_VAL_POI.Text = "" & RG_StarContent(6) + RG_StarContent(10)
                RGD_VAL_CZ.Text = "" & RG_StarContent(7)
                RGD_VAL_RE.Text = "" & RG_StarContent(8)
                RGD_VAL_BR.Text = "" & RG_StarContent(9)

            End If

        Else

            ' With no in-range locations, all seven category labels show zero in the current
            ' display mode. This happens even if market flags filled slots 1 to 3.
            If RGD_BTN_Loc.Text = "#" Then

                RGD_VAL_Outf.Text = "0 %"
                RGD_VAL_Ship.Text = "0 %"
                RGD_VAL_Black.Text = "0 %"
                RGD_VAL_POI.Text = "0 %"
                RGD_VAL_CZ.Text = "0 %"
                RGD_VAL_RE.Text = "0 %"
                RGD_VAL_BR.Text = "0 %"


            Else

                RGD_VAL_Outf.Text = "0"
                RGD_VAL_Ship.Text = "0"
                RGD_VAL_Black.Text = "0"
                RGD_VAL_POI.Text = "0"
                RGD_VAL_CZ.Text = "0"
                RGD_VAL_RE.Text = "0"
                RGD_VAL_BR.Text = "0"

            End If

        End If

    End Sub

#End Region
End Class
