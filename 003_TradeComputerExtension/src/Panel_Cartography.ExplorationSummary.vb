' Builds the exploration summary panel for one named exploration from its stored jump rows and the
' shared cartography arrays. The rows are copied into a typed DataTable while travel, scan and
' profit totals are summed and the star and planet ID lists are joined; the sorted table then
' gives the start and end time. Each listed star and planet is looked up in MD_VELRELIN_Vars to
' track highest and lowest values, with the names of the bodies that hold them, plus counts and
' ranges per class. The per-class results are sorted by count into EX_StarClasses and
' EX_PlanetClasses, with Show_SummaryClasses called in between, and every label and tooltip is
' filled before the panel is shown.
Imports Newtonsoft.Json


Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form


#Region "EXPLORATION:SUMMARY"

    ''' <summary>
    ''' Works in one pass over the data: it reads the rows for ExploreName, aggregates them, then
    ''' writes the class arrays, labels and tooltips before making the panel visible. The sorted
    ''' table is indexed by its last row and by Rows(0), so the query must return at least one row;
    ''' with none, an exception is raised before any label or class array is touched.
    ''' </summary>
    Public Sub Show_ExplorationSummary(ExploreName As String)

        'Variables traitement données
        Dim ExploreData As Object
        ' Totals summed over every exploration row in the first loop and printed near the end; VB
        ' initialises locals, so each starts at zero.
        Dim myStarTotal As Integer
        Dim myJumpTotal As Integer
        Dim myDistanceTotal As Decimal
        Dim myFuelTotal As Decimal
        Dim myScanBasicTotal As Integer
        Dim myScanDetailTotal As Integer
        Dim myNavBasicTotal As Integer
        Dim myNavDetailTotal As Integer
        Dim myProfitTotal As Decimal
        ' Comma-joined ID lists built row by row from columns 13 and 14; they start empty so the
        ' first entry goes in without a leading comma.
        Dim listData As String = ""
        Dim listStars As String = ""
        Dim Ar_ScannedBodies As String()
        Dim Ar_ScannedStars As String()
        ' Counts of listed star IDs, listed planet IDs and planets typed as terraformable.
        Dim AzStar As Integer
        Dim AzPlanet As Integer
        Dim AzTerraform As Integer
        ' StartYear and StopYear hold the integer Date column, later read as a day number through
        ' Date.FromOADate; StartDate and StopDate hold the Time column text, later read with
        ' Date.Parse.
        Dim StartYear As Integer
        Dim StartDate As String
        Dim StopYear As Integer
        Dim StopDate As String
        ' Duration parts stay zero unless both a known date and a start time exist.
        Dim myTotalTime As TimeSpan
        Dim myStartdate As Date
        Dim myStopdate As Date
        Dim mySTDate As Date
        Dim mySPDate As Date
        Dim isUnknownDate As Boolean
        Dim myTotalDays As Integer
        Dim myTotalHours As Integer
        Dim myTotalMinutes As Integer

        'Variables Statistiques
        Dim LastSystemID As Integer
        ' Length of the current run of consecutive entries that share LastSystemID; it restarts at
        ' 1 whenever the system changes.
        Dim mySystemStars As Integer
        Dim mySystemPlanets As Integer

        ' Highest value seen for each star property, with the name of the body holding it stored
        ' in the matching tooltip string below.
        Dim HL_StarRadius As Decimal
        Dim HL_StarMass As Decimal
        Dim HL_StarAge As Decimal
        Dim HL_StarMag As Decimal
        Dim HL_StarTemp As Decimal
        Dim HL_StarCount As Integer
        Dim HL_StarValue As Decimal

        Dim HL_StarRadiusToolTip As String = ""
        Dim HL_StarMassToolTip As String = ""
        Dim HL_StarAgeToolTip As String = ""
        Dim HL_StarMagToolTip As String = ""
        Dim HL_StarTempToolTip As String = ""
        Dim HL_StarCountToolTip As String = ""
        Dim HL_StarValueToolTip As String = ""

        ' Lowest values for stars. Zero also means not yet set here, so the first time a highest
        ' value is recorded it seeds the lowest value too.
        Dim HL_StarRadiusMin As Decimal
        Dim HL_StarMassMin As Decimal
        Dim HL_StarAgeMin As Decimal
        Dim HL_StarMagMin As Decimal
        Dim HL_StarTempMin As Decimal
        Dim HL_StarCountMin As Integer
        Dim HL_StarValueMin As Decimal

        ' For planets, an empty tooltip rather than a zero value marks the matching lowest value
        ' as not yet set.
        Dim HL_StarRadiusMinToolTip As String = ""
        Dim HL_StarMassMinToolTip As String = ""
        Dim HL_StarAgeMinToolTip As String = ""
        Dim HL_StarMagMinToolTip As String = ""
        Dim HL_StarTempMinToolTip As String = ""
        Dim HL_StarCountMinToolTip As String = ""
        Dim HL_StarValueMinToolTip As String = ""

        Dim HL_PlanetRadius As Decimal
        Dim HL_PlanetMass As Decimal
        Dim HL_PlanetGravity As Decimal
        Dim HL_PlanetTemp As Decimal
        Dim HL_PlanetPress As Decimal
        Dim HL_PlanetDistance As Decimal
        Dim HL_PlanetCount As Integer
        Dim HL_PlanetValue As Decimal

        Dim HL_PlanetRadiusToolTip As String = ""
        Dim HL_PlanetMassToolTip As String = ""
        Dim HL_PlanetGravityToolTip As String = ""
        Dim HL_PlanetTempToolTip As String = ""
        Dim HL_PlanetPressToolTip As String = ""
        Dim HL_PlanetDistanceToolTip As String = ""
        Dim HL_PlanetCountToolTip As String = ""
        Dim HL_PlanetValueToolTip As String = ""

        Dim HL_PlanetRadiusMin As Decimal
        Dim HL_PlanetMassMin As Decimal
        Dim HL_PlanetGravityMin As Decimal
        Dim HL_PlanetTempMin As Decimal
        Dim HL_PlanetPressMin As Decimal
        Dim HL_PlanetDistanceMin As Decimal
        Dim HL_PlanetCountMin As Integer
        Dim HL_PlanetValueMin As Decimal

        Dim HL_PlanetRadiusMinToolTip As String = ""
        Dim HL_PlanetMassMinToolTip As String = ""
        Dim HL_PlanetGravityMinToolTip As String = ""
        Dim HL_PlanetTempMinToolTip As String = ""
        Dim HL_PlanetPressMinToolTip As String = ""
        Dim HL_PlanetDistanceMinToolTip As String = ""
        Dim HL_PlanetCountMinToolTip As String = ""
        Dim HL_PlanetValueMinToolTip As String = ""

        ' Values of the star currently being processed, overwritten on each pass of the star loop.
        Dim myStarMass As Decimal
        Dim myStarValue As Decimal
        Dim myStarRadius As Decimal
        Dim myStarMagnitude As Decimal
        Dim myStarTemperature As Decimal
        Dim myStarAge As Integer
        Dim myStarGravity As Decimal
        Dim myStarClassID As Integer
        ' Indexed directly by the class ID from GetStarClassID, with AzStarTypes as upper bound so
        ' IDs 1 to AzStarTypes fit the 1-based loop that reads them later. A zero max marks a
        ' class that has no value yet.
        Dim myStarCounts(MD_VELRELIN_Vars.AzStarTypes) As Integer
        Dim myStarTemperaturesMax(MD_VELRELIN_Vars.AzStarTypes) As Integer
        Dim myStarRadiusMax(MD_VELRELIN_Vars.AzStarTypes) As Decimal
        Dim myStarGravityMax(MD_VELRELIN_Vars.AzStarTypes) As Decimal
        Dim myStarTemperaturesMin(MD_VELRELIN_Vars.AzStarTypes) As Integer
        Dim myStarRadiusMin(MD_VELRELIN_Vars.AzStarTypes) As Decimal
        Dim myStarGravityMin(MD_VELRELIN_Vars.AzStarTypes) As Decimal

        ' Values of the planet currently being processed; myPlanetValue is reset to 0 for each
        ' planet before its value is computed.
        Dim myPlanetValue As Decimal
        Dim myPlanetMass As Decimal
        Dim myPlanetRadius As Decimal
        Dim myPlanetTemperature As Decimal
        Dim myPlanetPressure As Decimal
        Dim myPlanetGravity As Decimal
        Dim myPlanetDistance As Decimal
        Dim myPlanetClassID As Integer
        ' Per-class planet count, indexed by the ID from GetPlanetClassID and read back by the 1
        ' to AzPlanetClass loop.
        Dim myPlanetCounts(MD_VELRELIN_Vars.AzPlanetClass) As Integer
        Dim myPlanetTemperaturesMax(MD_VELRELIN_Vars.AzStarTypes) As Integer
        Dim myPlanetRadiusMax(MD_VELRELIN_Vars.AzStarTypes) As Decimal
        Dim myPlanetGravityMax(MD_VELRELIN_Vars.AzStarTypes) As Decimal
        Dim myPlanetTemperaturesMin(MD_VELRELIN_Vars.AzStarTypes) As Integer
        Dim myPlanetRadiusMin(MD_VELRELIN_Vars.AzStarTypes) As Decimal
        Dim myPlanetGravityMin(MD_VELRELIN_Vars.AzStarTypes) As Decimal

        ' Row counter for copying the sorted class tables into the 1-based EX arrays.
        Dim myIndex As Integer
        'END DECLARATIONS


        '##### BIG DATA #####
        ExploreData = MD_Query.Get_ExplorationData(ExploreName)

        ' Mirror of the query rows with typed columns so they can be sorted. Date is an Integer
        ' day number and Time stays text, so rows on the same day are ordered by string comparison
        ' of their time.
        Dim myData As New DataTable
        myData.Columns.Add("ExName")
        myData.Columns.Add("StarID", GetType(Integer))
        myData.Columns.Add("StarName")
        myData.Columns.Add("Distance", GetType(Double))
        myData.Columns.Add("Date", GetType(Integer))
        myData.Columns.Add("Time")
        myData.Columns.Add("Fuel", GetType(Double))
        myData.Columns.Add("ScanBasic", GetType(Integer))
        myData.Columns.Add("ScanDetail", GetType(Integer))
        myData.Columns.Add("NavScanBasic", GetType(Integer))
        myData.Columns.Add("NavScanDetail", GetType(Integer))
        myData.Columns.Add("Profit", GetType(Double))
        myData.Columns.Add("ScannedStarID")
        myData.Columns.Add("ScannedPlanetID")
        myData.Columns.Add("Waypoint", GetType(Integer))

        ' ExploreData is read as a two-dimensional array with rows 1 to UBound and columns 1 to
        ' 17; row 0 is skipped. Columns 15 and 16 are not copied into myData, and column 17 fills
        ' Waypoint.
        For i = 1 To UBound(ExploreData)
            ' Lets the form process pending messages on every row so the window keeps responding
            ' during long explorations.
            System.Windows.Forms.Application.DoEvents()
            myData.Rows.Add(ExploreData(i, 1), ExploreData(i, 2), ExploreData(i, 3), ExploreData(i, 4), ExploreData(i, 5), ExploreData(i, 6), ExploreData(i, 7), ExploreData(i, 8), ExploreData(i, 9), ExploreData(i, 10), ExploreData(i, 11), ExploreData(i, 12), ExploreData(i, 13), ExploreData(i, 14), ExploreData(i, 17))

            'VALUES
            myDistanceTotal += ExploreData(i, 4)
            ' Late-bound additions convert each cell to the accumulator's type. Column 7 is fuel;
            ' column 6 holds the time text and is not summed.
            myFuelTotal += ExploreData(i, 7)
            myScanBasicTotal += ExploreData(i, 8)
            myScanDetailTotal += ExploreData(i, 9)
            myNavBasicTotal += ExploreData(i, 10)
            myNavDetailTotal += ExploreData(i, 11)
            myProfitTotal += ExploreData(i, 12)

            'SCANNED CHECK
            Dim myAction As Long = ExploreData(i, 15)

            'SCANNED STARS ID (Surtout pour Repasser sur le Secteur)
            If listData = "" Then
                ' While listData is still empty, the row's entry is appended even if it is empty;
                ' after that only non-empty entries are added, each after a comma. Example:
                ' entries "", "12", "" and "15,16" give "12,15,16".
                listData &= ExploreData(i, 13)
            Else
                If ExploreData(i, 13) <> "" Then
                    listData &= "," & ExploreData(i, 13)
                End If
            End If

            'SCANNED PLANETS ID (Pour repasser sur le Secteur)
            If listStars = "" Then
                ' Same joining rule for column 14, which can itself hold several comma-separated
                ' IDs per row.
                listStars &= ExploreData(i, 14)
            Else
                If ExploreData(i, 14) <> "" Then
                    listStars &= "," & ExploreData(i, 14)
                Else
                    HL_PlanetCountMinToolTip = MD_VELRELIN_Vars.CL_Low & ": [" & ExploreData(i, 3) & "]"
                End If
            End If
        Next

        'Values variables
        myJumpTotal = myData.Rows.Count - 1
        ' Jumps are hops between rows, one fewer than the rows: 10 rows give 9 jumps. The systems
        ' total comes from a separate query, and the efficiency label later divides it by jumps
        ' plus one, so 8 systems over 10 rows show 80 %.
        myStarTotal = MD_Query.Get_TotalSystems(ExploreName)

        'Create a Table of differents Stars (Split)
        Ar_ScannedBodies = listData.Split(CChar(","))
        ' Splitting on commas turns the joined lists into ID strings. Ar_ScannedBodies, built from
        ' column 13, is read as star IDs in the star loop, and Ar_ScannedStars, built from column
        ' 14, as planet IDs.
        Ar_ScannedStars = listStars.Split(CChar(","))

        'Empty array if no scanned bodies or stars visited
        If Ar_ScannedBodies(0) = "" Then
            ' Splitting an empty string yields one empty element, so without this reset the count
            ' would be 1 instead of 0.
            Ar_ScannedBodies = New String() {}
        End If

        If Ar_ScannedStars(0) = "" Then
            Ar_ScannedStars = New String() {}
        End If

        ' The displayed counts are list lengths, so repeated IDs and planets later skipped for an
        ' empty class are included.
        AzStar = Ar_ScannedBodies.Length
        AzPlanet = Ar_ScannedStars.Length

        'SORTING DATA
        dv_stand = myData.DefaultView
        ' dv_stand is a form-level view reused for every sort in this method. ToTable copies the
        ' sorted rows into a new table, so position-based reads below follow date, then time.
        dv_stand.Sort = "Date ASC, Time ASC"
        Dim mySortData As DataTable = dv_stand.ToTable

        'CHECK DATE STATUT
        isUnknownDate = False
        ' Item(14) is the Waypoint column. When the chronologically last row has Waypoint 0, both
        ' dates are shown as unknown and no duration is computed.
        If mySortData.Rows((mySortData.Rows.Count - 1)).Item(14) = 0 Then
            isUnknownDate = True
        End If

        'Find the datetime between the first and last scans
        StartYear = mySortData.Rows(0).Item(4)
        ' The first and last sorted rows bound the exploration: their day numbers and time strings
        ' give its start and its end.
        StartDate = mySortData.Rows(0).Item(5)
        StopYear = mySortData.Rows((mySortData.Rows.Count - 1)).Item(4)
        StopDate = mySortData.Rows((mySortData.Rows.Count - 1)).Item(5)

        ' The duration is only computed with known dates and a non-empty start time; otherwise
        ' days, hours and minutes stay at zero.
        If Not isUnknownDate And StartDate <> "" Then
            'Conversion DATE
            myStartdate = Date.Parse(StartDate)
            myStopdate = Date.Parse(StopDate)
            ' Date.FromOADate turns the day number into a midnight date, while Date.Parse of the
            ' time text supplies the time of day. Both parsed times carry the same date part, so
            ' their difference is only the clock difference.
            mySTDate = Date.FromOADate(StartYear)
            mySPDate = Date.FromOADate(StopYear)

            If MD_VELRELIN_Vars.Player.ExplorationName = ExploreName Then
                ' For the exploration currently in progress, the span runs from the start day to
                ' the current UTC time shifted by a fixed number of years, and the start time of
                ' day is not subtracted.
                myTotalTime = Date.UtcNow.AddYears(1286) - mySTDate
            Else
                ' For a finished exploration the span is the day difference plus the clock
                ' difference, which can be negative. Example: day 45000 at 10:00 to day 45002 at
                ' 08:30 gives 2 days minus 1 h 30 min, that is 1 day 22 h 30 min.
                myTotalTime = mySPDate - mySTDate
                myTotalTime += myStopdate - myStartdate
            End If
            ' TimeSpan.Days, Hours and Minutes are components, not totals, so 1 day 22 h 30 min
            ' yields 1, 22 and 30.
            myTotalDays = Fix(myTotalTime.Days)
            myTotalHours = Fix(myTotalTime.Hours)
            myTotalMinutes = Fix(myTotalTime.Minutes)

        End If

        ' One pass per listed star ID. Column 1 of the star's Ar_CartoStars row is a system ID,
        ' used both to index Ar_DBStars for the system name and to detect system changes.
        For i As Integer = 0 To (Ar_ScannedBodies.Length - 1)
            System.Windows.Forms.Application.DoEvents()

            ' Any failure inside, such as a non-numeric ID, an index outside the arrays or a
            ' failed conversion, drops the rest of that star silently; statistics already updated
            ' for it before the failure are kept.
            Try
                Dim myStarID As Integer = CInt(Ar_ScannedBodies(i))
                Dim myStarName As String = MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 1), 2)
                ' StarFullname pairs the star's own name with its system name in brackets and
                ' labels the star tooltips, except the count tooltips, which use only the system
                ' name.
                Dim StarFullname As String = MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 2) & " [" & myStarName & "]"

                ' The class ID indexes the per-class arrays; an ID above AzStarTypes throws, and
                ' the Catch drops the star.
                myStarClassID = GetStarClassID(MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 4))

                myStarMass = CDec(MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 5))
                ' The star value depends on class and mass only; the third argument is True in
                ' this call.
                myStarValue = GetStarValue(myStarClassID, CDbl(myStarMass), True)
                ' Column 6 is divided by 1000 before being shown with a KM suffix: 695700000
                ' becomes 695700.
                myStarRadius = MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 6) / 1000
                myStarMagnitude = MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 7)
                myStarTemperature = MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 15)
                myStarAge = MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 14)

                'STAR GRAVITY
                myStarGravity = CDec(myStarMass * 333000 / (myStarRadius / 6378.16) ^ 2)

                ' The gravity above multiplies mass by 333000 and divides by the square of the
                ' radius over 6378.16, so mass 1 at radius 6378.16 gives 333000. Counting is per
                ' run of consecutive entries from the same system: a system that reappears after
                ' another one starts a new run at 1. LastSystemID starts at 0, so the first star
                ' always opens a run.
                If LastSystemID <> MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 1) Then
                    mySystemStars = 1
                    LastSystemID = MD_VELRELIN_Vars.Ar_CartoStars(myStarID, 1)
                Else
                    mySystemStars += 1
                End If

                'STAR COUNT
                If mySystemStars > HL_StarCount Then

                    'Update DATAS
                    HL_StarCount = mySystemStars
                    HL_StarCountToolTip = MD_VELRELIN_Vars.CL_High & ": " & myStarName

                    ' HL_StarCountMin at 0 means not yet set, so the first highest count also
                    ' seeds it.
                    If HL_StarCountMin = 0 Then
                        HL_StarCountMin = HL_StarCount
                        HL_StarCountMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myStarName
                    End If

                ElseIf mySystemStars < HL_StarCountMin Then
                    HL_StarCountMin = mySystemStars
                    HL_StarCountMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myStarName
                End If

                'STAR RADIUS
                If HL_StarRadius < myStarRadius Then

                    'Update DATAS
                    HL_StarRadius = myStarRadius
                    HL_StarRadiusToolTip = MD_VELRELIN_Vars.CL_High & ": " & StarFullname

                    If HL_StarRadiusMin = 0 Then
                        HL_StarRadiusMin = HL_StarRadius
                        HL_StarRadiusMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                    End If

                ElseIf HL_StarRadiusMin > myStarRadius Then
                    HL_StarRadiusMin = myStarRadius
                    HL_StarRadiusMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                End If

                'STAR AGE
                If HL_StarAge < myStarAge Then

                    'Update DATAS
                    HL_StarAge = myStarAge
                    HL_StarAgeToolTip = MD_VELRELIN_Vars.CL_High & ": " & StarFullname

                    If HL_StarAgeMin = 0 Then
                        HL_StarAgeMin = HL_StarAge
                        HL_StarAgeMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                    End If

                ElseIf HL_StarAgeMin > myStarAge Then
                    HL_StarAgeMin = myStarAge
                    HL_StarAgeMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                End If

                'STAR TEMPERATURE
                If HL_StarTemp < myStarTemperature Then

                    'Update DATAS
                    HL_StarTemp = myStarTemperature
                    HL_StarTempToolTip = MD_VELRELIN_Vars.CL_High & ": " & StarFullname

                    If HL_StarTempMin = 0 Then
                        HL_StarTempMin = HL_StarTemp
                        HL_StarTempMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                    End If

                ElseIf HL_StarTempMin > myStarTemperature Then
                    HL_StarTempMin = myStarTemperature
                    HL_StarTempMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                End If

                'STAR MAGNITUDE
                If HL_StarMag < myStarMagnitude Then

                    'Update DATAS
                    HL_StarMag = myStarMagnitude
                    HL_StarMagToolTip = MD_VELRELIN_Vars.CL_High & ": " & StarFullname

                    If HL_StarMagMin = 0 Then
                        HL_StarMagMin = HL_StarMag
                        HL_StarMagMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                    End If

                ElseIf HL_StarMagMin > myStarMagnitude Then
                    HL_StarMagMin = myStarMagnitude
                    HL_StarMagMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                End If

                'STAR MASS
                If HL_StarMass < myStarMass Then

                    'Update DATAS
                    HL_StarMass = myStarMass
                    HL_StarMassToolTip = MD_VELRELIN_Vars.CL_High & ": " & StarFullname

                    If HL_StarMassMin = 0 Then
                        HL_StarMassMin = HL_StarMass
                        HL_StarMassMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                    End If

                ElseIf HL_StarMassMin > myStarMass Then
                    HL_StarMassMin = myStarMass
                    HL_StarMassMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                End If

                'STAR VALUE
                If HL_StarValue < myStarValue Then

                    'Update DATAS
                    HL_StarValue = myStarValue
                    HL_StarValueToolTip = MD_VELRELIN_Vars.CL_High & ": " & StarFullname

                    If HL_StarValueMin = 0 Then
                        HL_StarValueMin = HL_StarValue
                        HL_StarValueMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                    End If

                ElseIf HL_StarValueMin > myStarValue Then
                    HL_StarValueMin = myStarValue
                    HL_StarValueMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & StarFullname
                End If

                '---------------------------------------------------------------------------

                'ADD COUNT
                myStarCounts(myStarClassID) += 1

                'TEMPERATURE MAX / MIN
                If myStarTemperaturesMax(myStarClassID) = 0 Then
                    ' CInt rounds to the nearest integer, with halves going to even, so 5778.5 is
                    ' stored as 5778.
                    myStarTemperaturesMax(myStarClassID) = CInt(myStarTemperature)
                    myStarTemperaturesMin(myStarClassID) = CInt(myStarTemperature)
                ElseIf myStarTemperaturesMax(myStarClassID) < myStarTemperature Then
                    myStarTemperaturesMax(myStarClassID) = CInt(myStarTemperature)
                ElseIf myStarTemperaturesMin(myStarClassID) > myStarTemperature Then
                    myStarTemperaturesMin(myStarClassID) = CInt(myStarTemperature)
                End If

                'RADIUS MAX / MIN
                If myStarRadiusMax(myStarClassID) = 0 Then
                    ' Radius range per class, with the same first-star seeding and one-sided
                    ' updates as temperature.
                    myStarRadiusMax(myStarClassID) = myStarRadius
                    myStarRadiusMin(myStarClassID) = myStarRadius
                ElseIf myStarRadiusMax(myStarClassID) < myStarRadius Then
                    myStarRadiusMax(myStarClassID) = myStarRadius
                ElseIf myStarRadiusMin(myStarClassID) > myStarRadius Then
                    myStarRadiusMin(myStarClassID) = myStarRadius
                End If

                'GRAVITY MAX / MIN
                If myStarGravityMax(myStarClassID) = 0 Then
                    ' Gravity range per class uses the gravity value computed from mass and radius
                    ' for this star.
                    myStarGravityMax(myStarClassID) = myStarGravity
                    myStarGravityMin(myStarClassID) = myStarGravity
                ElseIf myStarGravityMax(myStarClassID) < myStarGravity Then
                    myStarGravityMax(myStarClassID) = myStarGravity
                ElseIf myStarGravityMin(myStarClassID) > myStarGravity Then
                    myStarGravityMin(myStarClassID) = myStarGravity
                End If
                '---------------------------------------------------------------------------

            Catch ex As Exception

            End Try
        Next

        'Planets
        LastSystemID = 0

        ' One pass per planet ID, reading Ar_CartoBodies. LastSystemID was reset just above, so
        ' the first planet opens a new run even if it shares the last star's system. Entries whose
        ' column 7 class text is empty are skipped entirely, though AzPlanet already counted them.
        For i As Integer = 0 To (Ar_ScannedStars.Length - 1)
            System.Windows.Forms.Application.DoEvents()

            ' As in the star loop, a failed conversion or lookup ends processing of that planet,
            ' and updates already made for it stay.
            Try
                Dim myPlanetID As Integer = CInt(Ar_ScannedStars(i))
                If MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 7) <> "" Then

                    Dim myPlanetStar As String = MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 1), 2)
                    ' Planet labels pair the body name from column 3 with its system name in
                    ' brackets; the count tooltips use the system name alone.
                    Dim myPlanetName As String = MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 3) & " [" & myPlanetStar & "]"
                    myPlanetClassID = GetPlanetClassID(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 7))

                    myPlanetValue = 0
                    ' Mass from column 11, temperature from column 10 and pressure from column 14
                    ' are used as stored. Radius in column 12 is divided by 1000, and gravity in
                    ' column 13 by 9.797759, so a stored 19.595518 becomes 2.000.
                    myPlanetMass = CDec(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 11))
                    myPlanetRadius = CDec(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 12) / 1000)
                    Dim myPlanetType As String = MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 6)
                    myPlanetTemperature = CDec(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 10))
                    myPlanetPressure = CDec(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 14))
                    myPlanetGravity = CDec(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 13) / 9.797759)
                    ' Distance from column 4 is later shown with the CL_ls suffix.
                    myPlanetDistance = CDec(MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 4))

                    ' Same run counting as for stars, keyed on the planet's system ID in column 1.
                    If LastSystemID <> MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 1) Then
                        mySystemPlanets = 1
                        LastSystemID = MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 1)
                    Else
                        mySystemPlanets = mySystemPlanets + 1
                    End If

                    'ADD VALUE IF TERRAFORMABLE
                    If myPlanetType = "TERRAFORMABLE" Then
                        ' Only the exact uppercase text TERRAFORMABLE in column 6 counts: it
                        ' increments AzTerraform and passes True as the third argument to
                        ' GetPlanetValue. The last two arguments are True in both calls.
                        AzTerraform += 1
                        myPlanetValue = GetPlanetValue(myPlanetClassID, CDbl(myPlanetMass), True, True, True)
                    Else
                        myPlanetValue = GetPlanetValue(myPlanetClassID, CDbl(myPlanetMass), False, True, True)
                    End If

                    'PLANET COUNT
                    If mySystemPlanets > HL_PlanetCount Then

                        'Update DATAS
                        HL_PlanetCount = mySystemPlanets
                        HL_PlanetCountToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetStar

                        If HL_PlanetCountMinToolTip = "" Then
                            HL_PlanetCountMin = mySystemPlanets
                            HL_PlanetCountMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetStar
                        End If

                    ElseIf mySystemPlanets < HL_PlanetCountMin Then
                        HL_PlanetCountMin = mySystemPlanets
                        HL_PlanetCountMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetStar
                    End If

                    'PLANET RADIUS
                    If HL_PlanetRadius < myPlanetRadius Then

                        'Update DATAS
                        HL_PlanetRadius = myPlanetRadius
                        HL_PlanetRadiusToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetName

                        ' Because an empty tooltip, not a zero value, marks the planet low as
                        ' unset, a genuine low of 0 that has been recorded is kept instead of
                        ' being reseeded by a later highest.
                        If HL_PlanetRadiusMinToolTip = "" Then
                            HL_PlanetRadiusMin = HL_PlanetRadius
                            HL_PlanetRadiusMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                        End If

                    ElseIf HL_PlanetRadiusMin > myPlanetRadius Then
                        HL_PlanetRadiusMin = myPlanetRadius
                        HL_PlanetRadiusMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                    End If

                    'PLANET GRAVITY
                    If HL_PlanetGravity < myPlanetGravity Then

                        'Update DATAS
                        HL_PlanetGravity = myPlanetGravity
                        HL_PlanetGravityToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetName

                        If HL_PlanetGravityMinToolTip = "" Then
                            HL_PlanetGravityMin = HL_PlanetGravity
                            HL_PlanetGravityMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                        End If

                    ElseIf HL_PlanetGravityMin > myPlanetGravity Then
                        HL_PlanetGravityMin = myPlanetGravity
                        HL_PlanetGravityMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                    End If

                    'PLANET VALUE
                    If HL_PlanetValue < myPlanetValue Then

                        'Update DATAS
                        HL_PlanetValue = myPlanetValue
                        HL_PlanetValueToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetName

                        If HL_PlanetValueMinToolTip = "" Then
                            HL_PlanetValueMin = HL_PlanetValue
                            HL_PlanetValueMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                        End If

                    ElseIf HL_PlanetValueMin > myPlanetValue Then
                        HL_PlanetValueMin = myPlanetValue
                        HL_PlanetValueMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                    End If

                    'PLANET MASS
                    If HL_PlanetMass < myPlanetMass Then

                        'Update DATAS
                        HL_PlanetMass = myPlanetMass
                        HL_PlanetMassToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetName

                        If HL_PlanetMassMinToolTip = "" Then
                            HL_PlanetMassMin = HL_PlanetMass
                            HL_PlanetMassMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                        End If

                    ElseIf HL_PlanetMassMin > myPlanetMass Then
                        HL_PlanetMassMin = myPlanetMass
                        HL_PlanetMassMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                    End If

                    'PLANET TEMPERATURE
                    If HL_PlanetTemp < myPlanetTemperature Then

                        'Update DATAS
                        HL_PlanetTemp = myPlanetTemperature
                        HL_PlanetTempToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetName

                        If HL_PlanetTempMinToolTip = "" Then
                            HL_PlanetTempMin = HL_PlanetTemp
                            HL_PlanetTempMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                        End If

                    ElseIf HL_PlanetTempMin > myPlanetTemperature Then
                        HL_PlanetTempMin = myPlanetTemperature
                        HL_PlanetTempMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                    End If

                    'PLANET PRESSURE
                    If HL_PlanetPress < myPlanetPressure Then

                        'Update DATAS
                        HL_PlanetPress = MD_VELRELIN_Vars.Ar_CartoBodies(myPlanetID, 14)
                        HL_PlanetPressToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetName

                        If HL_PlanetPressMinToolTip = "" Then
                            HL_PlanetPressMin = HL_PlanetPress
                            HL_PlanetPressMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                        End If

                    ElseIf HL_PlanetPressMin > myPlanetPressure Then
                        HL_PlanetPressMin = myPlanetPressure
                        HL_PlanetPressMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                    End If

                    'PLANET DISTANCE
                    If HL_PlanetDistance < myPlanetDistance Then

                        'Update DATAS
                        HL_PlanetDistance = myPlanetDistance
                        HL_PlanetDistanceToolTip = MD_VELRELIN_Vars.CL_High & ": " & myPlanetName

                        If HL_PlanetDistanceMinToolTip = "" Then
                            HL_PlanetDistanceMin = HL_PlanetDistance
                            HL_PlanetDistanceMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                        End If

                    ElseIf HL_PlanetDistanceMin > myPlanetDistance Then
                        HL_PlanetDistanceMin = myPlanetDistance
                        HL_PlanetDistanceMinToolTip = MD_VELRELIN_Vars.CL_Low & ": " & myPlanetName
                    End If

                    '---------------------------------------------------------------------------

                    'ADD COUNT
                    myPlanetCounts(myPlanetClassID) += 1

                    'TEMPERATURE MAX / MIN
                    If myPlanetTemperaturesMax(myPlanetClassID) = 0 Then
                        myPlanetTemperaturesMax(myPlanetClassID) = CInt(myPlanetTemperature)
                        myPlanetTemperaturesMin(myPlanetClassID) = CInt(myPlanetTemperature)
                    ElseIf myPlanetTemperaturesMax(myPlanetClassID) < myPlanetTemperature Then
                        myPlanetTemperaturesMax(myPlanetClassID) = CInt(myPlanetTemperature)
                    ElseIf myPlanetTemperaturesMin(myPlanetClassID) > myPlanetTemperature Then
                        myPlanetTemperaturesMin(myPlanetClassID) = CInt(myPlanetTemperature)
                    End If

                    'RADIUS MAX / MIN
                    If myPlanetRadiusMax(myPlanetClassID) = 0 Then
                        myPlanetRadiusMax(myPlanetClassID) = myPlanetRadius
                        myPlanetRadiusMin(myPlanetClassID) = myPlanetRadius
                    ElseIf myPlanetRadiusMax(myPlanetClassID) < myPlanetRadius Then
                        myPlanetRadiusMax(myPlanetClassID) = myPlanetRadius
                    ElseIf myPlanetRadiusMin(myPlanetClassID) > myPlanetRadius Then
                        myPlanetRadiusMin(myPlanetClassID) = myPlanetRadius
                    End If

                    'GRAVITY MAX / MIN
                    If myPlanetGravityMax(myPlanetClassID) = 0 Then
                        myPlanetGravityMax(myPlanetClassID) = myPlanetGravity
                        myPlanetGravityMin(myPlanetClassID) = myPlanetGravity
                    ElseIf myPlanetGravityMax(myPlanetClassID) < myPlanetGravity Then
                        myPlanetGravityMax(myPlanetClassID) = myPlanetGravity
                    ElseIf myPlanetGravityMin(myPlanetClassID) > myPlanetGravity Then
                        myPlanetGravityMin(myPlanetClassID) = myPlanetGravity
                    End If
                    '---------------------------------------------------------------------------

                End If

            Catch ex As Exception

            End Try
        Next

        '##### AddStarType à using IN MEMORY (normalement pas de long traitement) #####
        Dim myStarClasses As New DataTable
        ' Per-class results pass through a DataTable only so they can be sorted by count;
        ' ClassCount is Decimal, so the sort is numeric.
        myStarClasses.Columns.Add("ClassID", GetType(Integer))
        myStarClasses.Columns.Add("ClassName")
        myStarClasses.Columns.Add("ClassCount", GetType(Decimal))
        myStarClasses.Columns.Add("ClassHTemp", GetType(Decimal))
        myStarClasses.Columns.Add("ClassLTemp", GetType(Decimal))
        myStarClasses.Columns.Add("ClassHRadius", GetType(Decimal))
        myStarClasses.Columns.Add("ClassLRadius", GetType(Decimal))
        myStarClasses.Columns.Add("ClassHGravity", GetType(Decimal))
        myStarClasses.Columns.Add("ClassLGravity", GetType(Decimal))

        ' Only classes with at least one star get a row, and the class name is read from column 4
        ' of Ar_DBStarTypes.
        For i = 1 To MD_VELRELIN_Vars.AzStarTypes
            System.Windows.Forms.Application.DoEvents()

            If myStarCounts(i) > 0 Then
                myStarClasses.Rows.Add(i, MD_VELRELIN_Vars.Ar_DBStarTypes(i, 4), myStarCounts(i), myStarTemperaturesMax(i), myStarTemperaturesMin(i), myStarRadiusMax(i), myStarRadiusMin(i), myStarGravityMax(i), myStarGravityMin(i))
            End If
        Next

        'Add Sorting
        dv_stand = myStarClasses.DefaultView
        dv_stand.Sort = "ClassCount DESC"

        ' AzStarClasses is the number of classes that received a row, not the number of star
        ' types.
        AzStarClasses = myStarClasses.Rows.Count

        Dim mySortID As DataTable = dv_stand.ToTable

        'Put STARS CONTENT OUTPUT DATATABLE
        ReDim EX_StarClasses(AzStarClasses, 9)
        ' EX_StarClasses is redimensioned to (AzStarClasses, 9) and filled from index 1, leaving
        ' row 0 and column 0 empty; rows follow descending count, and columns 1 to 9 follow the
        ' DataTable columns in order.
        myIndex = 0

        For Each dr As DataRow In mySortID.Rows
            myIndex += 1

            EX_StarClasses(myIndex, 1) = dr(0)
            EX_StarClasses(myIndex, 2) = dr(1)
            EX_StarClasses(myIndex, 3) = dr(2)
            EX_StarClasses(myIndex, 4) = dr(3)
            EX_StarClasses(myIndex, 5) = dr(4)
            EX_StarClasses(myIndex, 6) = dr(5)
            EX_StarClasses(myIndex, 7) = dr(6)
            EX_StarClasses(myIndex, 8) = dr(7)
            EX_StarClasses(myIndex, 9) = dr(8)
        Next

        'SCROLLBAR
        If AzStarClasses < 6 Then
            ' With fewer than six classes the bar is hidden; otherwise Maximum is the class count
            ' minus 5, so nine classes give an offset range of 0 to 4. The value is reset to 0 in
            ' both branches.
            SB_Classes.Maximum = 0
            SB_Classes.Value = 0
            SB_Classes.Visible = False
        Else
            SB_Classes.Maximum = AzStarClasses - 5
            SB_Classes.Value = 0
            SB_Classes.Visible = True
        End If

        ' Runs once EX_StarClasses, AzStarClasses and the scroll bar are set; the planet class
        ' arrays are filled only after this call.
        Show_SummaryClasses()

        'Planets
        Dim myPlanetClasses As New DataTable
        ' Planet classes use the same layout and sort as stars, with the class name taken from
        ' column 2 of Ar_PlanetClass and upper-cased.
        myPlanetClasses.Columns.Add("ClassID", GetType(Integer))
        myPlanetClasses.Columns.Add("ClassName")
        myPlanetClasses.Columns.Add("ClassCount", GetType(Decimal))
        myPlanetClasses.Columns.Add("ClassHTemp", GetType(Decimal))
        myPlanetClasses.Columns.Add("ClassLTemp", GetType(Decimal))
        myPlanetClasses.Columns.Add("ClassHRadius", GetType(Decimal))
        myPlanetClasses.Columns.Add("ClassLRadius", GetType(Decimal))
        myPlanetClasses.Columns.Add("ClassHGravity", GetType(Decimal))
        myPlanetClasses.Columns.Add("ClassLGravity", GetType(Decimal))

        For i = 1 To MD_VELRELIN_Vars.AzPlanetClass
            System.Windows.Forms.Application.DoEvents()

            If myPlanetCounts(i) > 0 Then
                myPlanetClasses.Rows.Add(i, UCase(MD_VELRELIN_Vars.Ar_PlanetClass(i, 2)), myPlanetCounts(i), myPlanetTemperaturesMax(i), myPlanetTemperaturesMin(i), myPlanetRadiusMax(i), myPlanetRadiusMin(i), myPlanetGravityMax(i), myPlanetGravityMin(i))
            End If
        Next

        'Add Sorting
        dv_stand = myPlanetClasses.DefaultView
        dv_stand.Sort = "ClassCount DESC"

        ' AzPlanetClasses is the number of planet classes that received a row.
        AzPlanetClasses = myPlanetClasses.Rows.Count

        Dim myPlanetSortID As DataTable = dv_stand.ToTable

        'Put PLANETS CONTENT OUTPUT DATATABLE
        ReDim EX_PlanetClasses(AzPlanetClasses, 9)
        ' Same copy into EX_PlanetClasses: 1-based rows in descending count order and columns 1 to
        ' 9.
        myIndex = 0

        For Each dr As DataRow In myPlanetSortID.Rows
            myIndex += 1

            EX_PlanetClasses(myIndex, 1) = dr(0)
            EX_PlanetClasses(myIndex, 2) = dr(1)
            EX_PlanetClasses(myIndex, 3) = dr(2)
            EX_PlanetClasses(myIndex, 4) = dr(3)
            EX_PlanetClasses(myIndex, 5) = dr(4)
            EX_PlanetClasses(myIndex, 6) = dr(5)
            EX_PlanetClasses(myIndex, 7) = dr(6)
            EX_PlanetClasses(myIndex, 8) = dr(7)
            EX_PlanetClasses(myIndex, 9) = dr(8)
        Next

        'Disable STARS SUMMARY CLASS
        If BTN_StarClasses.BackColor <> MD_VELRELIN_Vars.VELRELIN_Color Then
            ' Sets the class buttons to the star selection when the star button is not already in
            ' the highlight colour, matching the star table shown by Show_SummaryClasses.
            MD_VELRELIN_Subs.Button_Dehighlight(BTN_PlanetClasses)
            BTN_StarClasses.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_StarClasses.ForeColor = Color.Black
        End If

        'STAR SYSTEMS
        Value_TotalVisitedSystems.Text = Format(myStarTotal, "#,##0")

        'SYSTEM JUMP TOTAL
        Value_TotalJumps.Text = Format(myJumpTotal, "#,##0")

        'EXPLORATION DISTANCE TOTAL
        Value_TotalDistance.Text = Format(myDistanceTotal, "#,##0.00") & " " & MD_VELRELIN_Vars.CL_ly

        'FUEL TOTAL CONSUMPTION
        Value_TotalFuel.Text = Format(myFuelTotal, "#,##0.00") & " T"

        'EXPLORATION EFFICIENCY
        Value_Efficiency.Text = Math.Round((myStarTotal / (myJumpTotal + 1) * 100), 2).ToString() & " %"

        'PROFIT
        Value_TotalProfit.Text = Format(myProfitTotal, "#,##0") & " CR."

        'SHIP NAME
        Value_ShipName.Text = "-"

        'SHIP TYPE
        Value_ShipType.Text = "-"

        'SHIP JUMP RANGE MAX
        Value_ShipMaxJump.Text = "-"

        'SHIP JUMP RANGE AVERAGE
        If myJumpTotal > 0 Then
            ' Average jump is total distance over jumps, rounded to two places: 450.5 ly over 9
            ' jumps gives 50.06. The Else branch covers an exploration with a single row, which
            ' has zero jumps.
            Value_ShipAvgJump.Text = Math.Round(myDistanceTotal / myJumpTotal, 2) & " " & MD_VELRELIN_Vars.CL_ly
        Else
            Value_ShipAvgJump.Text = "0 " & MD_VELRELIN_Vars.CL_ly
        End If

        ' Ar_ShipData holds one JSON string per ship from index 1; each is parsed into a
        ' late-bound object so its fields can be read by name.
        For i = 1 To UBound(MD_VELRELIN_Vars.Ar_ShipData)
            Dim ShipData As Object = JsonConvert.DeserializeObject(Of Object)(MD_VELRELIN_Vars.Ar_ShipData(i))
            ' Compares the ship ID with column 15 of the last row in ExploreData's own order, not
            ' of the sorted table. The first match fills name, type and max jump and ends the
            ' loop; with no match the dashes set above remain.
            If CInt(ShipData("ShipID")) = ExploreData(UBound(ExploreData), 15) Then
                Dim myShipName As String = ShipData("ShipName")
                Dim myShipType As Integer = ShipData("ShipTypeID")
                Dim MyShipJumpRange As Double = 0
                Try
                    ' TryCDec is given 0 as its fallback, and the Try leaves MyShipJumpRange at 0
                    ' if a conversion still fails.
                    MyShipJumpRange = CDbl(TryCDec(ShipData("MaxJump"), 0))
                Catch ex As Exception

                End Try

                Value_ShipName.Text = myShipName
                Value_ShipType.Text = MD_VELRELIN_Vars.Ar_DBShips(myShipType, 2)
                Value_ShipMaxJump.Text = MyShipJumpRange & " " & MD_VELRELIN_Vars.CL_ly
                Exit For
            End If
        Next

        '-----
        'DATE
        If isUnknownDate Then
            ' The start label shows the start day followed by the time text, unless the dates are
            ' marked unknown.
            Value_StartDate.Text = MD_VELRELIN_Vars.CL_Unknown
        Else
            Value_StartDate.Text = mySTDate & " - " & StartDate
        End If

        'DATE
        If MD_VELRELIN_Vars.Player.ExplorationName = ExploreName Then
            ' For the exploration in progress the end date is pending and the computed duration is
            ' not displayed. For others, an empty start time marks all three fields pending and
            ' overrides the start label set just above.
            Value_EndDate.Text = CL_Pending
            Value_TimeSpend.Text = "00:00"
        Else
            If StartDate = "" Then
                Value_StartDate.Text = CL_Pending
                Value_EndDate.Text = CL_Pending
                Value_TimeSpend.Text = CL_Pending
            Else
                If isUnknownDate Then
                    Value_EndDate.Text = MD_VELRELIN_Vars.CL_Unknown
                Else
                    Value_EndDate.Text = mySPDate & " - " & StopDate
                End If

                Dim StrTotalDay As String
                Dim StrTotalHour As String
                Dim StrTotalMin As String

                'ZERO DAY CHECK:
                If myTotalDays < 10 Then
                    ' Each part is padded to two digits; values of 10 or more are used as they
                    ' are.
                    StrTotalDay = "0" & myTotalDays.ToString
                Else
                    StrTotalDay = myTotalDays.ToString
                End If

                'ZERO HOURS CHECK:
                If myTotalHours < 10 Then
                    StrTotalHour = "0" & myTotalHours.ToString
                Else
                    StrTotalHour = myTotalHours.ToString
                End If

                If myTotalMinutes < 10 Then
                    StrTotalMin = "0" & myTotalMinutes.ToString
                Else
                    StrTotalMin = myTotalMinutes.ToString
                End If

                'TIME SPENT
                If myTotalDays > 0 Then
                    ' Leading zero parts are dropped: 1 day 22 h 30 min shows 01:22:30, 5 h 7 min
                    ' shows 05:07, and 7 min shows 00:07.
                    Value_TimeSpend.Text = StrTotalDay & ":" & StrTotalHour & ":" & StrTotalMin
                ElseIf myTotalHours > 0 Then
                    Value_TimeSpend.Text = StrTotalHour & ":" & StrTotalMin
                Else
                    Value_TimeSpend.Text = "00:" & StrTotalMin
                End If
            End If
        End If

        'SCAN BASIC
        Value_ScanBasic.Text = Format(myScanBasicTotal, "#,##0")

        'SCAN DETAIL
        Value_ScanDetailed.Text = Format(myScanDetailTotal, "#,##0")

        'NAV BASIC
        Value_NavBasic.Text = Format(myNavBasicTotal, "#,##0")

        'NAV DETAIL
        Value_NavDetailed.Text = Format(myNavDetailTotal, "#,##0")

        'STARS / PLANETS
        Value_TotalStarsPlanets.Text = Format(AzStar, "#,##0") & " / " & Format(AzPlanet, "#,##0")

        'TERRAFORMABLE
        Value_TotalTerra.Text = Format(AzTerraform, "#,##0")

        'STAR RADIUS
        Value_HLStarRadius.Text = Format(HL_StarRadius, "#,##0.000") & " / " & Format(HL_StarRadiusMin, "#,##0") & " KM"

        'STAR MASS
        Value_HLStarMass.Text = Format(HL_StarMass, "#,##0.000") & " / " & Format(HL_StarMassMin, "#,##0.000") & " x" & CL_Sol

        'STAR AGE
        Value_HLStarAge.Text = Format(HL_StarAge, "#,##0") & " / " & Format(HL_StarAgeMin, "#,##0") & " " & CL_MillYears

        'STAR MAGNITUDE (unité luminosité arbitraire)
        Value_HLStarMag.Text = Format(HL_StarMag, "#,##0.000") & " / " & Format(HL_StarMagMin, "#,##0.000")

        'STAR TEMPERATURE
        Value_HLStarTemp.Text = Format(HL_StarTemp, "#,##0") & " / " & Format(HL_StarTempMin, "#,##0") & " °K"

        'STAR COUNT
        Value_HLStarCount.Text = Format(HL_StarCount, "#,##0") & " / " & Format(HL_StarCountMin, "#,##0")

        'STAR VALUE
        Value_HLStarValue.Text = Format(HL_StarValue, "#,##0") & " / " & Format(HL_StarValueMin, "#,##0") & " CR."

        'TOOLTIP
        Panel_ToolTip.SetToolTip(Value_HLStarRadius, HL_StarRadiusToolTip & vbCrLf & HL_StarRadiusMinToolTip)
        ' Each tooltip shows the label of the highest entry on its first line and of the lowest
        ' entry on its second.
        Panel_ToolTip.SetToolTip(Value_HLStarMass, HL_StarMassToolTip & vbCrLf & HL_StarMassMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLStarAge, HL_StarAgeToolTip & vbCrLf & HL_StarAgeMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLStarMag, HL_StarMagToolTip & vbCrLf & HL_StarMagMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLStarTemp, HL_StarTempToolTip & vbCrLf & HL_StarTempMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLStarCount, HL_StarCountToolTip & vbCrLf & HL_StarCountMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLStarValue, HL_StarValueToolTip & vbCrLf & HL_StarValueMinToolTip)

        '---------- PLANET DATA ----------

        'PLANET RADIUS
        Value_HLPlanetRadius.Text = Format(HL_PlanetRadius, "#,##0") & " / " & Format(HL_PlanetRadiusMin, "#,##0") & " KM"

        'PLANET MASS
        Value_HLPlanetMass.Text = Format(HL_PlanetMass, "#,##0.000") & " / " & Format(HL_PlanetMassMin, "#,##0.000") & " x" & CL_Earth

        'PLANET GRAVITY
        Value_HLPlanetGravity.Text = Format(HL_PlanetGravity, "#,##0.000") & " / " & Format(HL_PlanetGravityMin, "#,##0.000") & " g"

        'PLANET ATMOSPHERE
        Value_HLPlanetPressure.Text = Format(HL_PlanetPress / 101325, "#,##0.000") & " / " & Format(HL_PlanetPressMin / 101325, "#,##0.000") & " " & CheckLang("ATMOS")

        'PLANET TEMPERATURE
        Value_HLPlanetTemp.Text = Format(HL_PlanetTemp, "#,##0") & " / " & Format(HL_PlanetTempMin, "#,##0") & " °K"

        'PLANET COUNT
        Value_HLPlanetCount.Text = Format(HL_PlanetCount, "#,##0") & " / " & Format(HL_PlanetCountMin, "#,##0")

        'PLANET VALUE
        Value_HLPlanetValue.Text = Format(HL_PlanetValue, "#,##0") & " / " & Format(HL_PlanetValueMin, "#,##0") & " CR."

        'PLANET DISTANCE
        Value_HLPlanetDistance.Text = Format(HL_PlanetDistance, "#,##0.00") & " / " & Format(HL_PlanetDistanceMin, "#,##0.00") & " " & MD_VELRELIN_Vars.CL_ls

        'TOOLTIP
        Panel_ToolTip.SetToolTip(Value_HLPlanetRadius, HL_PlanetRadiusToolTip & vbCrLf & HL_PlanetRadiusMinToolTip)
        ' The pressure label divides stored values by 101325 before adding the ATMOS text, so
        ' 202650 shows as 2.000; its tooltip still names the planets with the raw highest and
        ' lowest values.
        Panel_ToolTip.SetToolTip(Value_HLPlanetMass, HL_PlanetMassToolTip & vbCrLf & HL_PlanetMassMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLPlanetGravity, HL_PlanetGravityToolTip & vbCrLf & HL_PlanetGravityMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLPlanetPressure, HL_PlanetPressToolTip & vbCrLf & HL_PlanetPressMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLPlanetTemp, HL_PlanetTempToolTip & vbCrLf & HL_PlanetTempMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLPlanetCount, HL_PlanetCountToolTip & vbCrLf & HL_PlanetCountMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLPlanetValue, HL_PlanetValueToolTip & vbCrLf & HL_PlanetValueMinToolTip)
        Panel_ToolTip.SetToolTip(Value_HLPlanetDistance, HL_PlanetDistanceToolTip & vbCrLf & HL_PlanetDistanceMinToolTip)

        'SHOW PANEL
        Panel_ExplorationSummary.Visible = True
        ' BringToFront after Visible puts the summary panel above its sibling controls on the
        ' form.
        Panel_ExplorationSummary.BringToFront()

    End Sub

#End Region

End Class
