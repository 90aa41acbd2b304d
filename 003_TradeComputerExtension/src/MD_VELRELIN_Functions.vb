Imports System.Data.SQLite
Imports System.Globalization
Imports System.IO
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json
Module MD_VELRELIN_Functions

    ''' <summary>
    ''' Set by ProcTime("Start") and read by the next ProcTime call with any other argument; all
    ''' callers share it, so two overlapping timings overwrite each other's start.
    ''' </summary>
    Dim ProcStartTime As Date
    ''' <summary>
    ''' Result slot for Pcalc_FindStarID: reset to 0 before its worker blocks start and returned
    ''' after the wait loop ends, so 0 means no match was recorded.
    ''' </summary>
    Public StarID As Int32


    ''' <summary>
    ''' Resolves a shell known folder from its GUID. Callers get "" rather than an exception when
    ''' the shell call reports failure, so they must test for an empty result.
    ''' </summary>
    Function GetFolder(ByVal pGuid As Guid) As String
        Dim result As String = ""
        Dim pPath As IntPtr
        ' 0 is S_OK. The string is allocated with the COM allocator, so it is freed with
        ' FreeCoTaskMem after copying. On failure "" is returned.
        ' Without shell32 (Mono on Linux) the folders are taken from the user's profile.
        Try
            If SHGetKnownFolderPath(pGuid, 0, IntPtr.Zero, pPath) = 0 Then
                result = Marshal.PtrToStringUni(pPath)
                Marshal.FreeCoTaskMem(pPath)
            End If
        Catch ex As DllNotFoundException
            ' Only SavedGames has a dedicated fallback; every other GUID falls back to the local
            ' application data folder, whichever folder it asked for.
            If pGuid = KnownFolder.SavedGames Then result = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Saved Games" Else result = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Distinct with the default string comparer is case-sensitive and ordinal, so "abc" and "ABC"
    ''' both stay; the Select is an identity projection. Example: {"A", "B", "A"} gives {"A", "B"}.
    ''' </summary>
    Function RemoveDuplicates(ByVal sender As String()) As String()
        Dim SharedStockCodes As String() = sender
        Return SharedStockCodes.Select(Function(value) value).Distinct.ToArray
    End Function


    Function GetID(Str As String, Ar_Obj As Object, AzObj As Integer, SearchRow As Integer) As Integer
        ' Searches for a specific object inside a database and returns its ID
        ' Str = search string
        ' Ar_Obj = database
        ' AzObj = Max entries
        ' SearchRow = Row which will be searched
        ' Example: Ar_Station_Name, "HQ", AzDBStations, 2 Ar_Station_Name database (Ar_Obj), searching for "HQ" string (Str), AzDBStations = max entries, SearchRow = 2 from the database which contains strings
        Dim found As Integer = 0

        ' Scans rows 1 to AzObj and returns column 1 of the first row whose SearchRow column
        ' equals Str. The result 0 stands for "not found", so an entry whose own ID is 0 cannot be
        ' told apart from a miss.
        For i As Integer = 1 To AzObj
            If Str = Ar_Obj(i, SearchRow) Then
                found = Ar_Obj(i, 1)
                Exit For
            End If
        Next i

        Return found

    End Function

    ''' <summary>
    ''' Euclidean length of the vector (x, y, z); GetPlanetRadius uses it as the ship's distance
    ''' from the body centre.
    ''' </summary>
    Function GetRadius(ByVal x As Double, ByVal y As Double, ByVal z As Double) As Double

        Try
            Return Math.Sqrt(x * x + y * y + z * z)

        Catch ex As Exception
            ' The alternative branch divides each coordinate by 1000 before squaring, so its
            ' result is the same length expressed in thousandths of the input unit.
            Return Math.Sqrt(x / 1000 * x / 1000 + y / 1000 * y / 1000 + z / 1000 * z / 1000)

        End Try


    End Function

    Function ProcTime(ByVal Str As String) As String
        '*****************************************************
        ' Ekank....: 11.07.20 
        ' Inhalt...: Help function to track process time
        '
        ' Params...:
        '  Str    --> (Start,End) Start or End process
        ' Returns..: 
        '  Time string with process duration
        '*****************************************************

        Dim x As String = ""

        ' A "Start" call stores the current time and returns ""; any other argument measures the
        ' seconds since the last start and shows them in a message box.
        If Str = "Start" Then ProcStartTime = Now : Return x
        x = Now.Subtract(ProcStartTime).TotalSeconds.ToString
        MsgBox(x)
        ' The caller receives the string "0", not the elapsed time, which appears only in the
        ' message box.
        Return 0

    End Function

    ''' <summary>
    ''' Flat approximation of the distance from Current's position to (lat, lon) on a sphere of
    ''' radius Current.PlanetRadius, with Current.Altitude / 1000 added as a third, vertical leg.
    ''' Example: radius 1000, current position 0/0 at altitude 0, target lat 0 lon 1: circumference
    ''' 6283.19, DegreeDistance 17.45, fc = cos 0 = 1, x = 17.45, y = 0, result 17.45.
    ''' </summary>
    Function RealDistance(lat As Double, lon As Double) As Double

        Dim dist As Double
        Dim d_lon As Double
        Dim d_lat As Double
        ' With a PlanetRadius of 0, DegreeDistance becomes 0 and only the altitude leg remains in
        ' the result.
        Dim planetradius As Double = Current.PlanetRadius
        Dim degrees_to_radians As Double = 0.01745

        d_lon = lon - Current.Longitude
        d_lat = lat - Current.Latitude

        ' A longitude difference beyond 180 degrees is folded so the short way round is used.
        ' Example: current 170, target -170: d_lon = -340, then 340 - 360 = -20. Folding always
        ' yields a negative value, which does not matter because x is squared.
        If Math.Abs(d_lon) > 180 Then
            d_lon = Math.Abs(d_lon) - 360
        End If

        ' The same folding for latitude: a difference of more than 90 degrees is replaced by its
        ' magnitude minus 180.
        If Math.Abs(d_lat) > 90 Then
            d_lat = Math.Abs(d_lat) - 180
        End If

        Dim PlanetCircumference As Double = 2 * Math.PI * planetradius
        Dim DegreeDistance As Double = PlanetCircumference / 360

        ' East-west degrees shrink toward the poles, so d_lon is scaled by the cosine of the mean
        ' of both latitudes; at a mean latitude of 60 one degree of longitude counts about half as
        ' much. degrees_to_radians is a rounded factor.
        Dim fc As Double = Math.Cos((Current.Latitude + lat) / 2 * degrees_to_radians)

        Dim x As Double = d_lon * DegreeDistance * fc
        Dim y As Double = d_lat * DegreeDistance
        ' The altitude leg depends only on the ship's own altitude, so a target directly below
        ' still returns Altitude / 1000 rather than 0.
        Dim z As Double = (Current.Altitude / 1000)

        dist = Math.Sqrt((x * x) + (y * y) + (z * z))

        Return dist

    End Function

    ''' <summary>
    ''' With IsSub the search covers the children and grandchildren of the first root node;
    ''' otherwise it covers only the top-level nodes. The loops do not stop at a hit, so when
    ''' several nodes share the text the last one visited is returned; Nothing means no match.
    ''' </summary>
    Function Searchnode(nodetext As String, trv As TreeView, IsSub As Boolean) As TreeNode
        Dim tnReturn As TreeNode = Nothing
        Dim rNode As TreeNode = Nothing


        If IsSub = True Then
            ' Precondition: the tree has at least one root node, since Nodes(0) is read before
            ' anything else in this branch.
            If trv.Nodes(0).Nodes.Count = 0 Then Searchnode = tnReturn : Exit Function

            For Each node As TreeNode In trv.Nodes(0).Nodes
                If node.Text = nodetext Then
                    rNode = node
                End If

                For Each SNode As TreeNode In node.Nodes
                    If SNode.Text = nodetext Then
                        rNode = SNode
                    End If
                Next
            Next
        Else
            For Each node As TreeNode In trv.Nodes

                If CStr(node.Text) = nodetext Then
                    rNode = node
                End If
            Next
        End If

        Searchnode = rNode

    End Function

    ''' <summary>
    ''' Searches only the grandchildren of the first root, and only under children whose text equals
    ''' ExName; several such children are all searched and, as in Searchnode, the last match wins.
    ''' Nothing means no match. The tree needs at least one root node.
    ''' </summary>
    Function SearchExplorationNode(nodetext As String, trv As TreeView, ExName As String) As TreeNode
        Dim tnReturn As TreeNode = Nothing
        Dim rNode As TreeNode = Nothing
        If trv.Nodes(0).Nodes.Count = 0 Then Return tnReturn

        For i = 0 To trv.Nodes(0).Nodes.Count - 1
            If trv.Nodes(0).Nodes(i).Text = ExName Then
                For y = 0 To trv.Nodes(0).Nodes(i).Nodes.Count - 1
                    If trv.Nodes(0).Nodes(i).Nodes(y).Text = nodetext Then
                        rNode = trv.Nodes(0).Nodes(i).Nodes(y)
                    End If
                Next

            End If

        Next


        Return rNode

    End Function

    ''' <summary>
    ''' Any name not ending in lowercase "jpg" has its last four characters, normally a dot and a
    ''' three-letter extension, replaced by "_sml.png". Examples: "shot.bmp" gives "shot_sml.png",
    ''' "shot.jpg" is returned unchanged, and "shot.JPG" also gives "shot_sml.png" because the test
    ''' is case-sensitive.
    ''' </summary>
    Function ThumbPic(ByVal filename As String) As String

        If Right(filename, 3) <> "jpg" Then
            ThumbPic = Left(filename, Len(filename) - 4) & "_sml.png"
        Else
            ThumbPic = filename
        End If

    End Function

    ''' <summary>
    ''' Accepts numbers written with either separator convention by rewriting them into the current
    ''' UI culture's form before Decimal.TryParse; null or empty input returns DefaultValue at once.
    ''' </summary>
    Public Function TryCDec(texto As String, Optional DefaultValue As Decimal = 0) As Decimal

        If String.IsNullOrEmpty(texto) Then Return DefaultValue
        Dim parsedText As String = texto
        Dim cultura As CultureInfo = Application.CurrentCulture
        Dim DecimalSeparator As String = cultura.NumberFormat.NumberDecimalSeparator
        Dim GroupSeparator As String = cultura.NumberFormat.NumberGroupSeparator

        ' Examples for a culture with decimal "," and group ".": "1.234,5" has the decimal sign
        ' after the group sign, so the group sign is dropped, giving 1234.5. "1,234.5" has it
        ' before, so the commas are dropped and the dot becomes the decimal sign, also giving
        ' 1234.5.
        If InStr(parsedText, DecimalSeparator) > 0 Then
            If InStr(parsedText, GroupSeparator) > 0 Then
                If InStr(parsedText, DecimalSeparator) > InStr(parsedText, GroupSeparator) Then
                    parsedText = Replace(parsedText, GroupSeparator, "")
                Else
                    parsedText = Replace(parsedText, DecimalSeparator, "")
                    parsedText = Replace(parsedText, GroupSeparator, DecimalSeparator)
                End If
            End If
        Else
            ' Without a decimal sign every group sign is read as a decimal sign, so with the
            ' culture above "12.5" becomes 12.5 and "1.000" becomes 1.
            parsedText = Replace(parsedText, GroupSeparator, DecimalSeparator)
        End If

        Dim resultado As Decimal = DefaultValue
        ' TryParse writes 0 into resultado when it fails, so unparsable text returns 0;
        ' DefaultValue only comes back for null or empty input.
        Decimal.TryParse(parsedText, resultado)
        Return resultado


    End Function

    Function ConvertDate(t As String) As Date

        '16/10/20 16:46:08 new format
        '10/19/22 22:31:07 old faulty

        If t.Contains(ChrW(34)) Then t = Replace(t, ChrW(34), "")
        ' Double quotes are stripped first, then the strict day-first pattern with a four-digit
        ' year and 24-hour time is tried; anything it rejects goes to Date.Parse with the current
        ' culture.
        Try
            ConvertDate = Date.ParseExact(t, "dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
        Catch ex As Exception
            ' If both attempts throw, the function ends without assigning and returns Date's
            ' default value instead of raising an error.
            Try
                ConvertDate = Date.Parse(t)
            Catch ex2 As Exception
            End Try
        End Try

    End Function

    ''' <summary>
    ''' Adds the given seconds to the Unix epoch start; the resulting Date has an unspecified Kind.
    ''' CDbl uses the current culture and throws on non-numeric text. Example: "86400" gives the day
    ''' after the epoch at midnight.
    ''' </summary>
    Function UnixToDateTime(strUnixTime As String) As DateTime
        'convert Unix Time to Readable time
        Dim unixTimeN As Double
        Dim returnTime As DateTime
        unixTimeN = CDbl(strUnixTime)
        returnTime = New Date(1970, 1, 1, 0, 0, 0, 0)
        returnTime = returnTime.AddSeconds(unixTimeN)
        UnixToDateTime = returnTime

    End Function

    ''' <summary>
    ''' Spherical-to-Cartesian conversion: degrees are turned into radians, x and y lie in the
    ''' equatorial plane with x toward longitude 0, and z points toward latitude 90. Returns {x, y,
    ''' z} in r's unit. Example: Lat 0, Lon 90, r 10 gives about {0, 10, 0}.
    ''' </summary>
    Function LatLontoXYZ(ByVal Lat As Double, ByVal Lon As Double, ByVal r As Double) As List(Of Double)
        Dim olat = Lat * Math.PI / 180
        Dim olon = Lon * Math.PI / 180
        Dim x As Double
        Dim y As Double
        Dim z As Double

        x = r * Math.Cos(olat) * Math.Cos(olon)
        y = r * Math.Cos(olat) * Math.Sin(olon)
        z = r * Math.Sin(olat)

        Return New List(Of Double) From {x, y, z}

    End Function

    ''' <summary>
    ''' Reverse of LatLontoXYZ, returning {Lat, Lon} in degrees. Example: (0, 10, 0) gives Lat 0,
    ''' Lon 90.
    ''' </summary>
    Function XYZtoLatLon(ByVal X As Double, ByVal Y As Double, ByVal Z As Double) As List(Of Double)
        Dim Lat As Double
        Dim Lon As Double

        ' By default the radius is the point's own distance from the origin, so Lat = asin(Z /
        ' |p|) always lies within -90 to 90.
        Dim planetradius As Double = Math.Sqrt(X * X + Y * Y + Z * Z)

        ' On a planetary body with a known radius the stored radius replaces the point's own
        ' distance, so latitude is measured against that sphere; a |Z| larger than the stored
        ' radius makes Asin return NaN.
        If Current.Planetary = True And Current.PlanetRadius <> 0 Then planetradius = Current.PlanetRadius

        Lat = Math.Asin(Z / planetradius) * 180 / Math.PI

        ' Atan2 gives -180 to 180 with the sign of Y; at X = Y = 0 it returns 0.
        Lon = Math.Atan2(Y, X) * (180 / Math.PI)

        Return New List(Of Double) From {Lat, Lon}

    End Function

    ''' <summary>
    ''' Treats the latitude and longitude differences as flat x/y offsets: Atan2(dLat, dLon) is
    ''' measured counter-clockwise from east, and pi/2 minus it is the clockwise angle from north.
    ''' Examples: target due north (dLat 1, dLon 0) gives y = pi/2 and bearing 0; due west (dLat 0,
    ''' dLon -1) gives y = pi, so -90 plus 360 = 270.
    ''' </summary>
    Function GetBearing(lat As Double, lon As Double) As Double

        Dim dLon As Double = lon - Current.Longitude
        Dim y As Double = Math.Atan2(lat - Current.Latitude, dLon)
        Dim bearing As Double

        ' A Double used as a condition is True when non-zero, so an angle of exactly zero yields a
        ' bearing of 0.
        If y Then bearing = (Math.PI / 2 - y) * 180 / Math.PI Else bearing = 0
        If (bearing < 0) Then bearing += 360
        Return bearing

    End Function

    ''' <summary>
    ''' Compass heading in degrees, clockwise from north, from a start point to an end point, with X
    ''' as longitude and Y as latitude. The end point is first shifted by 360 in X and/or 180 in Y
    ''' so the line takes the shorter way across the map edge.
    ''' </summary>
    Function Calc_FlightDirection(SPosX As Double, SPosY As Double, EPosX As Double, EPosY As Double) As Double

        ' Example: start X 170, end X -170: the difference of 340 exceeds 180 and the end lies to
        ' the left, so EPosX becomes 190; with equal Y the result is 90, due east.
        If Math.Abs(SPosX - EPosX) > 180 And Math.Abs(SPosY - EPosY) > 90 Then
            If EPosX < SPosX And EPosY < SPosY Then
                EPosX += 360 : EPosY += 180
            ElseIf EPosX < SPosX And EPosY > SPosY Then
                EPosX += 360 : EPosY -= 180
            ElseIf EPosX > SPosX And EPosY < SPosY Then
                EPosX -= 360 : EPosY += 180
            Else
                EPosX -= 360 : EPosY -= 180
            End If
        ElseIf Math.Abs(SPosX - EPosX) > 180 Then
            If EPosX < SPosX Then
                EPosX += 360
            Else
                EPosX -= 360
            End If
        ElseIf Math.Abs(SPosY - EPosY) > 90 Then
            If EPosY > SPosY Then
                EPosY -= 180
            Else
                EPosY += 180
            End If
        End If

        Dim adjacent As Double
        Dim opposite As Double

        adjacent = CDbl(EPosY) - CDbl(SPosY)
        opposite = CDbl(EPosX) - CDbl(SPosX)

        ' Atan2(adjacent, opposite) is the angle from east, and 90 minus it turns that into a
        ' compass heading; negative results are moved into 0 to 360. Example: end directly south
        ' gives Atan2(-1, 0) = -90 degrees, so 90 + 90 = 180.
        Dim Angle As Double = 90.0 - (Math.Atan2(adjacent, opposite)) * (180 / Math.PI)
        If Angle < 0 Then Angle = Angle + 360
        Return Angle

    End Function

    Public Function IsPlanetary() As Boolean

        Dim jsoncontent As String = ""

        IsPlanetary = False
        ' Skipped while VELRELIN_start is True. FileShare.ReadWrite lets the file be read while another
        ' process holds it open for writing.
        If IO.File.Exists(SGPath & "\Status.json") = True And VELRELIN_start = False Then

            Using fs As New IO.FileStream(SGPath & "\Status.json", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Using sr As New IO.StreamReader(fs)
                    ' Lines are joined without separators; newlines in JSON are only whitespace
                    ' between tokens, so the parse result is unchanged.
                    While sr.Peek() <> -1
                        jsoncontent = jsoncontent + sr.ReadLine()
                    End While
                End Using
            End Using

            Dim jobj As Object
            ' DeserializeObject(Of Object) returns a JObject for an object text and Nothing for
            ' empty text, so jobj("Flags") is a late-bound token lookup.
            jobj = JsonConvert.DeserializeObject(Of Object)(jsoncontent)

            If IsNothing(jobj) = False Then
                ' CDbl and 2 ^ 21 are both converted to Long by And, so the test is true exactly
                ' when bit 21 of Flags is set; a missing Flags key gives Nothing, which CDbl turns
                ' into 0, leaving the result False.
                If CDbl(jobj("Flags")) And 2 ^ 21 Then IsPlanetary = True

            End If

        End If

    End Function

    ''' <summary>
    ''' Tries radius sources in a fixed order, each only when the previous one gave 0: the
    ''' cartography record of the current body (only when a body name is known), the market lookup,
    ''' the location lookup, and finally the ship's distance from the body centre. Returns 0 when
    ''' not planetary or when every source fails.
    ''' </summary>
    Function GetPlanetRadius() As Decimal

        GetPlanetRadius = 0.0
        If Current.Planetary = True Then
            If Current.BodyName <> "" Then GetPlanetRadius = GetRadius_Cartography(Current.StarID, Current.BodyName)
            If GetPlanetRadius = 0.0 Then GetPlanetRadius = GetRadius_Markets()
            If GetPlanetRadius = 0.0 Then GetPlanetRadius = GetRadius_Locations()
            ' The geometric estimate runs only in normal flight and subtracts Altitude / 1000 from
            ' the distance to the body centre. Example: RelPos (3000, 4000, 0) and Altitude 500
            ' give 5000 - 0.5 = 4999.5.
            If GetPlanetRadius = 0.0 And Current.ShipState = CL_NormalFlight Then GetPlanetRadius = GetRadius(Current.RelPosX, Current.RelPosY, Current.RelPosZ) - (Current.Altitude / 1000)

        End If


    End Function

    ''' <summary>
    ''' Colour for an option's display state: VELRELIN_Color when the flag is set, black otherwise;
    ''' OptVal is only read even though it is passed ByRef.
    ''' </summary>
    Function SetOption(ByRef OptVal As Boolean) As System.Drawing.Color

        If OptVal = True Then
            Return VELRELIN_Color
        Else
            Return Color.Black
        End If

    End Function

    ''' <summary>
    ''' Builds the form's rectangle and asks whether ScreenSize contains it completely, so a form
    ''' reaching past any edge returns False. ID 99 uses the real size plus 20 pixels of height;
    ''' every other ID scales width and height by the percentage in column 5 of its Ar_DBPanel row.
    ''' Example: a 400×300 form at 50 gives a 200×150 rectangle at the form's top-left corner.
    ''' </summary>
    Function IsOnScreen(form As Form, ID As Integer) As Boolean

        Dim rec As Rectangle
        If ID = 99 Then
            rec = New Rectangle(form.Left, form.Top, form.Width, form.Height + 20)
        Else
            rec = New Rectangle(form.Left, form.Top, form.Width * Ar_DBPanel(ID, 5) / 100, form.Height * Ar_DBPanel(ID, 5) / 100)
        End If

        If ScreenSize.Contains(rec) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Joins the values with commas and no spaces, e.g. {3, 14, 15} gives "3,14,15"; an empty list
    ''' gives "". TextToList reads this format back.
    ''' </summary>
    Function ListToText(vList As List(Of Long)) As String

        ListToText = ""

        If vList.Count > 0 Then
            For i As Integer = 0 To vList.Count - 1
                If i = 0 Then
                    ListToText = vList(i).ToString
                Else
                    ListToText = ListToText & "," & vList(i).ToString
                End If
            Next
        End If

    End Function

    ''' <summary>
    ''' Splits on commas and lets VB convert each piece from String to Long as it is added, so an
    ''' empty or non-numeric piece, as in "1,,2", throws. An empty string yields an empty list
    ''' because Split returns a single empty element, which the first test skips.
    ''' </summary>
    Function TextToList(vText As String) As List(Of Long)

        Dim List As New List(Of Long)
        Dim vList() As String = vText.Split(",")

        If vList(0) <> "" Then
            For i As Integer = 0 To vList.Length - 1
                List.Add(vList(i))
            Next
        End If
        Return List

    End Function

    ''' <summary>
    ''' Returns the percentage at which the form fits inside the panel rectangle pp, or 100 when it
    ''' already fits at the scale stored in column 5 of its Ar_DBPanel row. When both dimensions
    ''' overflow, the one with the larger overflow ratio decides.
    ''' </summary>
    Function GetScaleValue(frm As Form, pp As Rectangle, ID As Integer) As Integer

        Dim Scale As Double = Ar_DBPanel(ID, 5) / 100

        Dim scaling_Final = 100

        Dim _WidthCheck As Boolean = False
        Dim _HeightCheck As Boolean = False

        ' Check if Form is bigger than Panel
        If frm.Width * Scale > pp.Width Then _WidthCheck = True
        If frm.Height * Scale > pp.Height Then _HeightCheck = True

        ' if form is bigger than panel Width & Height -> check which is bullseye
        If _WidthCheck = True And _HeightCheck = True Then
            If frm.Width * Scale / pp.Width > frm.Height * Scale / pp.Height Then
                _HeightCheck = False
            Else
                _WidthCheck = False
            End If
        End If

        ' The result is computed from the unscaled form size. Example: form 800×600, scale 100,
        ' panel 400×400: width ratio 2 beats height ratio 1.5, so Fix(400 / 800 * 100) = 50.
        If _WidthCheck = True Then scaling_Final = CInt(Fix(pp.Width / frm.Width * 100))
        If _HeightCheck = True Then scaling_Final = CInt(Fix(pp.Height / frm.Height * 100))

        Return scaling_Final

    End Function

    ''' <summary>
    ''' Projects a point given in panel pixels onto the border of Panel_Map.Panel_MapDisplay and
    ''' returns {x, y, angle}. The ranges 296.5–63.5, 63.5–116.5, 116.5–243.5 and 243.5–296.5 select
    ''' the top, right, bottom and left edge; along each edge the position is linear in the angle,
    ''' not the exact line intersection. Values are rounded to Integer as they are added to the
    ''' list.
    ''' </summary>
    Function GetOffscreenXY(ByRef X As Double, ByRef Y As Double) As List(Of Integer)

        Dim PointList As New List(Of Integer)

        Dim adjacent As Double
        Dim opposite As Double

        ' SX and SY are offsets from the panel centre; screen Y grows downward.
        Dim SX As Double = X - Panel_Map.Panel_MapDisplay.Width / 2
        Dim SY As Double = Y - Panel_Map.Panel_MapDisplay.Height / 2

        Dim Angle As Double = 0

        Try

            ' Adding 90 turns Atan2's east-based angle, which runs clockwise here because Y points
            ' down, into an angle clockwise from straight up. Examples: a point straight above
            ' gives 0, to the right 90, below 180, to the left 270.
            Angle = 90 + (Math.Atan2(SY, SX)) * (180 / Math.PI)
            If Angle < 0 Then Angle = Angle + 360

            If Angle >= 296.5 Or Angle <= 63.5 Then
                If Angle >= 296.5 Then
                    opposite = ((Angle - 296.5) / 127) * Panel_Map.Panel_MapDisplay.Width
                Else
                    ' Example on the top edge: angle 0 gives (63.5 / 127) × width, the middle of
                    ' the top edge; angle 296.5 gives x 0 and angle 63.5 gives the full width.
                    opposite = ((63.5 + Angle) / 127) * Panel_Map.Panel_MapDisplay.Width
                End If

                adjacent = 0
            End If
            ' An angle exactly on a boundary such as 63.5 matches two ranges; the later block runs
            ' last, so the right edge wins with y 0.
            If Angle >= 63.5 And Angle <= 116.5 Then
                opposite = Panel_Map.Panel_MapDisplay.Width
                adjacent = ((Angle - 63.5) / 53) * Panel_Map.Panel_MapDisplay.Height
            End If
            If Angle >= 116.5 And Angle <= 243.5 Then
                opposite = ((243.5 - Angle) / 127) * Panel_Map.Panel_MapDisplay.Width
                adjacent = Panel_Map.Panel_MapDisplay.Height
            End If
            If Angle >= 243.5 And Angle <= 296.5 Then
                opposite = 0
                ' Along the left edge y runs from the full height at 243.5 up to 0 at 296.5.
                adjacent = ((296.5 - Angle) / 53) * Panel_Map.Panel_MapDisplay.Height
            End If

        Catch ex As Exception
        End Try

        ' If a step above throws, the values computed so far (zeros at the start) are what gets
        ' returned.
        PointList.Add(opposite)
        PointList.Add(adjacent)
        PointList.Add(Angle)

        Return PointList

    End Function

    ''' <summary>
    ''' Chooses one of 72 arrow bitmaps in 5-degree steps for a heading in degrees and recolours it
    ''' with ChangePixelColor before returning it.
    ''' </summary>
    Function Get_DirMarker(Dir As Integer) As Bitmap

        Dim tDir As Double = Dir
        ' Headings above 180 are moved into -180 to 180 so each icon has a symmetric window; e.g.
        ' 350 becomes -10 and selects Icon_350.
        If tDir > 180 Then tDir = tDir - 360

        Get_DirMarker = Nothing

        ' Neighbouring windows overlap at their borders and the later test wins. For integer
        ' headings the result is: -2 to 2 gives Icon_000, 3 to 7 gives Icon_005, -7 to -3 gives
        ' Icon_355, and 178 to 180 or -180 to -178 give Icon_180.
        If tDir > -3 And tDir < 3 Then Get_DirMarker = My.Resources.Icon_000
        If tDir > -8 And tDir < -2 Then Get_DirMarker = My.Resources.Icon_355
        If tDir > -13 And tDir < -7 Then Get_DirMarker = My.Resources.Icon_350
        If tDir > -18 And tDir < -12 Then Get_DirMarker = My.Resources.Icon_345
        If tDir > -23 And tDir < -17 Then Get_DirMarker = My.Resources.Icon_340
        If tDir > -28 And tDir < -22 Then Get_DirMarker = My.Resources.Icon_335
        If tDir > -33 And tDir < -27 Then Get_DirMarker = My.Resources.Icon_330
        If tDir > -38 And tDir < -32 Then Get_DirMarker = My.Resources.Icon_325
        If tDir > -43 And tDir < -37 Then Get_DirMarker = My.Resources.Icon_320
        If tDir > -48 And tDir < -42 Then Get_DirMarker = My.Resources.Icon_315
        If tDir > -53 And tDir < -47 Then Get_DirMarker = My.Resources.Icon_310
        If tDir > -58 And tDir < -52 Then Get_DirMarker = My.Resources.Icon_305
        If tDir > -63 And tDir < -57 Then Get_DirMarker = My.Resources.Icon_300
        If tDir > -68 And tDir < -62 Then Get_DirMarker = My.Resources.Icon_295
        If tDir > -73 And tDir < -67 Then Get_DirMarker = My.Resources.Icon_290
        If tDir > -78 And tDir < -72 Then Get_DirMarker = My.Resources.Icon_285
        If tDir > -83 And tDir < -77 Then Get_DirMarker = My.Resources.Icon_280
        If tDir > -88 And tDir < -82 Then Get_DirMarker = My.Resources.Icon_275
        If tDir > -93 And tDir < -87 Then Get_DirMarker = My.Resources.Icon_270
        If tDir > -98 And tDir < -92 Then Get_DirMarker = My.Resources.Icon_265
        If tDir > -103 And tDir < -97 Then Get_DirMarker = My.Resources.Icon_260
        If tDir > -108 And tDir < -102 Then Get_DirMarker = My.Resources.Icon_255
        If tDir > -113 And tDir < -107 Then Get_DirMarker = My.Resources.Icon_250
        If tDir > -118 And tDir < -112 Then Get_DirMarker = My.Resources.Icon_245
        If tDir > -123 And tDir < -117 Then Get_DirMarker = My.Resources.Icon_240
        If tDir > -128 And tDir < -122 Then Get_DirMarker = My.Resources.Icon_235
        If tDir > -133 And tDir < -127 Then Get_DirMarker = My.Resources.Icon_230
        If tDir > -138 And tDir < -132 Then Get_DirMarker = My.Resources.Icon_225
        If tDir > -143 And tDir < -137 Then Get_DirMarker = My.Resources.Icon_220
        If tDir > -148 And tDir < -142 Then Get_DirMarker = My.Resources.Icon_215
        If tDir > -153 And tDir < -147 Then Get_DirMarker = My.Resources.Icon_210
        If tDir > -158 And tDir < -152 Then Get_DirMarker = My.Resources.Icon_205
        If tDir > -163 And tDir < -157 Then Get_DirMarker = My.Resources.Icon_200
        If tDir > -168 And tDir < -162 Then Get_DirMarker = My.Resources.Icon_195
        If tDir > -173 And tDir < -167 Then Get_DirMarker = My.Resources.Icon_190
        If tDir > -178 And tDir < -172 Then Get_DirMarker = My.Resources.Icon_185
        If tDir < -177 Then Get_DirMarker = My.Resources.Icon_180

        If tDir < 8 And tDir > 2 Then Get_DirMarker = My.Resources.Icon_005
        If tDir < 13 And tDir > 7 Then Get_DirMarker = My.Resources.Icon_010
        If tDir < 18 And tDir > 12 Then Get_DirMarker = My.Resources.Icon_015
        If tDir < 23 And tDir > 17 Then Get_DirMarker = My.Resources.Icon_020
        If tDir < 28 And tDir > 22 Then Get_DirMarker = My.Resources.Icon_025
        If tDir < 33 And tDir > 27 Then Get_DirMarker = My.Resources.Icon_030
        If tDir < 38 And tDir > 32 Then Get_DirMarker = My.Resources.Icon_035
        If tDir < 43 And tDir > 37 Then Get_DirMarker = My.Resources.Icon_040
        If tDir < 48 And tDir > 42 Then Get_DirMarker = My.Resources.Icon_045
        If tDir < 53 And tDir > 47 Then Get_DirMarker = My.Resources.Icon_050
        If tDir < 58 And tDir > 52 Then Get_DirMarker = My.Resources.Icon_055
        If tDir < 63 And tDir > 57 Then Get_DirMarker = My.Resources.Icon_060
        If tDir < 68 And tDir > 62 Then Get_DirMarker = My.Resources.Icon_065
        If tDir < 73 And tDir > 67 Then Get_DirMarker = My.Resources.Icon_070
        If tDir < 78 And tDir > 72 Then Get_DirMarker = My.Resources.Icon_075
        If tDir < 83 And tDir > 77 Then Get_DirMarker = My.Resources.Icon_080
        If tDir < 88 And tDir > 82 Then Get_DirMarker = My.Resources.Icon_085
        If tDir < 93 And tDir > 87 Then Get_DirMarker = My.Resources.Icon_090
        If tDir < 98 And tDir > 92 Then Get_DirMarker = My.Resources.Icon_095
        If tDir < 103 And tDir > 97 Then Get_DirMarker = My.Resources.Icon_100
        If tDir < 108 And tDir > 102 Then Get_DirMarker = My.Resources.Icon_105
        If tDir < 113 And tDir > 107 Then Get_DirMarker = My.Resources.Icon_110
        If tDir < 118 And tDir > 112 Then Get_DirMarker = My.Resources.Icon_115
        If tDir < 123 And tDir > 117 Then Get_DirMarker = My.Resources.Icon_120
        If tDir < 128 And tDir > 122 Then Get_DirMarker = My.Resources.Icon_125
        If tDir < 133 And tDir > 127 Then Get_DirMarker = My.Resources.Icon_130
        If tDir < 138 And tDir > 132 Then Get_DirMarker = My.Resources.Icon_135
        If tDir < 143 And tDir > 137 Then Get_DirMarker = My.Resources.Icon_140
        If tDir < 148 And tDir > 142 Then Get_DirMarker = My.Resources.Icon_145
        If tDir < 153 And tDir > 147 Then Get_DirMarker = My.Resources.Icon_150
        If tDir < 158 And tDir > 152 Then Get_DirMarker = My.Resources.Icon_155
        If tDir < 163 And tDir > 157 Then Get_DirMarker = My.Resources.Icon_160
        If tDir < 168 And tDir > 162 Then Get_DirMarker = My.Resources.Icon_165
        If tDir < 173 And tDir > 167 Then Get_DirMarker = My.Resources.Icon_170
        If tDir < 178 And tDir > 172 Then Get_DirMarker = My.Resources.Icon_175
        If tDir > 177 Then Get_DirMarker = My.Resources.Icon_180
        ' The selected resource bitmap is recoloured in place and that same object is returned.
        Return ChangePixelColor(Get_DirMarker)

    End Function


    ''' <summary>
    ''' Locks the bitmap in its own pixel format, copies the raw bytes into a managed array,
    ''' recolours them and writes them back, so the passed Bitmap itself is changed. The loop reads
    ''' each 4-byte group as blue, green, red, alpha, which is the byte order of 32-bit ARGB
    ''' formats.
    ''' </summary>
    Function ChangePixelColor(bmp As Bitmap) As Bitmap

        Dim r As New Rectangle(0, 0, bmp.Width, bmp.Height)
        Dim data As Imaging.BitmapData = bmp.LockBits(r, Imaging.ImageLockMode.ReadWrite, bmp.PixelFormat)
        Dim _ptr As IntPtr = data.Scan0
        ' Stride is negative for bottom-up bitmaps; its absolute value times the height covers
        ' every row including padding.
        Dim _bytes As Integer = Math.Abs(data.Stride) * bmp.Height
        Dim _rgbValues(_bytes - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(_ptr, _rgbValues, 0, _bytes)
        ' Step 4 walks whole pixels, and the upper bound Length - 4 keeps i + 3 inside the array.
        For i As Integer = 0 To _rgbValues.Length - 4 Step 4
            'white: 255, 255, 255; black: 0, 0, 0
            If _rgbValues(i + 2) > 120 And _rgbValues(i + 3) <> 0 Then 'R G B A
                _rgbValues(i + 0) = 255 'blue
                _rgbValues(i + 1) = 0 'green
                _rgbValues(i + 2) = 0 'red 
                _rgbValues(i + 3) = 255 'alpha, changing this makes no difference
            End If
        Next
        ' The edit only reaches the bitmap once the bytes are copied back before UnlockBits.
        Runtime.InteropServices.Marshal.Copy(_rgbValues, 0, _ptr, _bytes)
        bmp.UnlockBits(data)

        Return bmp

    End Function

    ''' <summary>
    ''' Remaining-time estimate for a batch: average ticks per processed item (ProcTicks /
    ''' AzProcessed), divided by Damp, times the items still to do (Maxcount - AzProcessed).
    ''' Example: 1,000,000 ticks (100 ms) for 10 items, Damp 1, Maxcount 50: 10 ms each, 500 - 100 =
    ''' 400 ms left. Before any item is processed it returns zero.
    ''' </summary>
    Function Get_Intervall(Maxcount As Integer, Damp As Integer) As TimeSpan
        Dim TS As TimeSpan
        If AzProcessed = 0 Then Return TimeSpan.FromMilliseconds(0)

        TS = TimeSpan.FromTicks(ProcTicks / AzProcessed / Damp)
        Dim T1 As Decimal = TS.TotalMilliseconds * Maxcount
        Dim T2 As Decimal = TS.TotalMilliseconds * AzProcessed

        Get_Intervall = TimeSpan.FromMilliseconds(T1 - T2)

    End Function

    ''' <summary>
    ''' Approximate travel time as text: a square-root term in ls, plus 35 seconds per jump, plus 90
    ''' seconds when stype is 13, 14 or 15; jumps are ly divided by JumpMinRange, rounded up.
    ''' </summary>
    Function Get_FlightTimeString(ls As Double, ly As Double, stype As Integer) As String
        'https://forums.frontier.co.uk/threads/eta-calculations-chance-of-fsd-drop-into-supercruise-away-from-the-star.60405/

        Get_FlightTimeString = ""
        ' A zero jump range is replaced in the shared CurrentShip state, not a local copy, so the
        ' default of 10 stays after the call.
        If CurrentShip.JumpMinRange = 0 Then CurrentShip.JumpMinRange = 10 'Default value
        Dim Jumps As Integer = Math.Ceiling(ly / CurrentShip.JumpMinRange)
        Dim x As Single

        If stype > 12 And stype < 16 Then x = 1

        ' Example: ls 0, ly 25, range 10, stype 1: no distance term, 3 jumps, 105 seconds, shown
        ' as "~01:45 minutes".
        Dim eta As Double = ((Math.Sqrt(ls * 149.6 * 10 ^ 8)) * 2 / 3600 / 24) + (35 * Jumps) + (90 * x)

        Dim Hours As Integer
        Dim Minutes As Integer

        Dim dHours As String
        Dim dMinutes As String
        Dim dDay As String

        ' Minutes are what is left over the whole hours. Only values 1–9 are padded, so a zero
        ' shows as "0".
        Minutes = CInt(Fix(eta / 60))
        Hours = CInt(Fix(Minutes / 60))
        Minutes = Minutes - Hours * 60

        eta = Fix(eta - Minutes * 60 - (Hours * 3600))
        If Hours > 0 And Hours < 10 Then dHours = "0" & Hours.ToString Else dHours = Hours.ToString

        If Minutes > 0 And Minutes < 10 Then dMinutes = "0" & Minutes.ToString Else dMinutes = Minutes.ToString
        If eta > 0 And eta < 10 Then dDay = "0" & eta.ToString Else dDay = eta.ToString

        ' Hours suppress the seconds and minutes suppress nothing. Example: 3725 seconds are 62
        ' whole minutes, i.e. 1 hour and 2 minutes, shown as "~01:02 hours"; 0 seconds give "~0
        ' seconds".
        If Hours > 0 Then Get_FlightTimeString = "~" & dHours & ":" & dMinutes & " hours" Else If Minutes > 0 Then Get_FlightTimeString = "~" & dMinutes & ":" & dDay & " minutes" Else Get_FlightTimeString = "~" & dDay & " seconds"

    End Function

    ''' <summary>
    ''' The same estimate as Get_FlightTimeString as whole seconds, truncated and then increased by
    ''' 10. Example: ls 0, ly 25, range 10, stype 1 gives 105 + 10 = 115.
    ''' </summary>
    Function Get_FlightTimeValue(ls As Double, ly As Double, stype As Integer) As Integer
        'https://forums.frontier.co.uk/threads/eta-calculations-chance-of-fsd-drop-into-supercruise-away-from-the-star.60405/

        If CurrentShip.JumpMinRange = 0 Then CurrentShip.JumpMinRange = 10 'Default value
        Dim Jumps As Integer = Math.Ceiling(ly / CurrentShip.JumpMinRange)
        Dim x As Single

        If stype > 12 And stype < 16 Then x = 1

        Return Fix((Math.Sqrt(ls * 149.6 * 10 ^ 8)) * 2 / 3600 / 24 + (35 * Jumps) + (90 * x)) + 10

    End Function


    ''' <summary>
    ''' Formats a second count the same way as Get_FlightTimeString. Examples: 125 gives "~02:05
    ''' minutes" and 3600 gives "~01:0 hours", because only 1 to 9 are zero-padded.
    ''' </summary>
    Function Get_TimeFromSeconds(secs As Integer) As String

        Get_TimeFromSeconds = ""
        Dim Hours As Integer
        Dim Minutes As Integer

        Dim dHours As String
        Dim dMinutes As String
        Dim dDay As String

        Minutes = CInt(Fix(secs / 60))
        Hours = CInt(Fix(Minutes / 60))
        Minutes = Minutes - Hours * 60

        secs = Fix(secs - Minutes * 60 - (Hours * 3600))
        If Hours > 0 And Hours < 10 Then dHours = "0" & Hours.ToString Else dHours = Hours.ToString

        If Minutes > 0 And Minutes < 10 Then dMinutes = "0" & Minutes.ToString Else dMinutes = Minutes.ToString
        If secs > 0 And secs < 10 Then dDay = "0" & secs.ToString Else dDay = secs.ToString

        If Hours > 0 Then Get_TimeFromSeconds = "~" & dHours & ":" & dMinutes & " hours" Else If Minutes > 0 Then Get_TimeFromSeconds = "~" & dMinutes & ":" & dDay & " minutes" Else Get_TimeFromSeconds = "~" & dDay & " seconds"

    End Function

    Function CleanPlayerName(txt As String) As String
        ' Characters outside the letter, digit and Cyrillic class are dropped, so spaces and
        ' underscores vanish: "Cmdr X_1" becomes "CmdrX1". Check_ValidDB uses this result to find
        ' the commander's folder, so both must agree.
        Dim strOut As String = Regex.Replace(txt, "[^A-Za-z0-9-\p{IsCyrillic}]", "")
        ' If nothing survives the filter, the original text is kept with each character that is
        ' invalid in a file name replaced by a dot, e.g. "a/b" becomes "a.b".
        If strOut = "" Then strOut = String.Join(".", txt.Split(IO.Path.GetInvalidFileNameChars))
        Return strOut
    End Function

    ''' <summary>
    ''' Straight-line distance between two entries of Ar_DBStars, using columns 3 to 5 as x, y, z,
    ''' rounded to 2 decimals. Returns 0 for an ID of 0 or above AzDBStars. Example: (0, 0, 0) and
    ''' (3, 4, 0) give 5.
    ''' </summary>
    Function GetStarDistance(StartID As Long, ZielID As Long) As Double

        GetStarDistance = 0
        If StartID = 0 Or ZielID = 0 Or StartID > AzDBStars Or ZielID > AzDBStars Then Exit Function

        Dim sx As Double = Ar_DBStars(StartID, 3)
        Dim sy As Double = Ar_DBStars(StartID, 4)
        Dim sz As Double = Ar_DBStars(StartID, 5)

        Dim zx As Double = Ar_DBStars(ZielID, 3)
        Dim zy As Double = Ar_DBStars(ZielID, 4)
        Dim zz As Double = Ar_DBStars(ZielID, 5)

        ' Math.Round rounds halves to even; the added 0.000001 makes an exact half round up, e.g.
        ' 1.125 gives 1.13 instead of 1.12.
        Return Math.Round(((Math.Sqrt(((sx - zx) ^ 2) + ((sy - zy) ^ 2) + ((sz - zz) ^ 2))) + 0.000001), 2)

    End Function

    ''' <summary>
    ''' Column 2 of Ar_LangUI holds the source text and column VELRELIN_LanguageID + 2 the translation.
    ''' Until TranslationDataReady the text comes back unchanged and not uppercased; after that
    ''' every result is uppercase.
    ''' </summary>
    Function CheckLang(txt As String) As String
        '12.01.22

        If TranslationDataReady = False Then Return txt

        Dim strTemp As String

        ' Two modes: a plain lookup, and, with VELRELIN_AddLang set, a collecting mode that stores
        ' every text not yet in the table.
        If VELRELIN_AddLang = False Then
            ' With language 0 no lookup is done; the text is only uppercased.
            If VELRELIN_LanguageID = 0 Then Return UCase(txt)
            If txt = "" Then Return txt

            ' Linear scan for an exact, case-sensitive match in column 2. A DBNull or empty
            ' translation leaves txt unchanged, and the result is uppercased either way; DoEvents
            ' runs for each row, so long tables keep the UI responsive.
            For i As Long = 1 To AzLangUI
                If Ar_LangUI(i, 2) = txt Then
                    ' text blanks crash translation -> replace with English
                    If IsDBNull(Ar_LangUI(i, VELRELIN_LanguageID + 2)) = True Then Exit For
                    If Ar_LangUI(i, VELRELIN_LanguageID + 2) <> "" Then txt = UCase(Ar_LangUI(i, VELRELIN_LanguageID + 2))
                    Exit For
                End If
                Application.DoEvents()
            Next

            Return UCase(txt)
        Else
            strTemp = ""
            If txt = "" Then Return txt

            Dim found As Boolean
            For i As Long = 1 To AzLangUI
                ' In collecting mode the uppercased text is compared, so stored source texts must
                ' be uppercase to be found here.
                If Ar_LangUI(i, 2) = UCase(txt) Then
                    strTemp = UCase(Ar_LangUI(i, VELRELIN_LanguageID + 2))
                    found = True
                    Exit For
                End If
            Next
            ' An unseen text is written into LangData slots 1 to 6, as the next row number, the
            ' uppercased text and four empty translations, then passed to
            ' DB_Languages_AddEntry("Interface") and IMP_LANG_UI is called; the caller still gets
            ' the uppercased original.
            If found = False Then
                LangData(1) = AzLangUI + 1
                LangData(2) = UCase(txt)
                LangData(3) = ""
                LangData(4) = ""
                LangData(5) = ""
                LangData(6) = ""
                DB_Languages_AddEntry("Interface")
                IMP_LANG_UI()
                Return UCase(txt)
            Else
                ' A found row with an empty translation falls back to the uppercased source text.
                If strTemp = "" Then
                    Return UCase(txt)
                Else
                    Return UCase(strTemp)
                End If
            End If

        End If

    End Function

    ''' <summary>
    ''' Same lookup as the plain mode of CheckLang over the materials table, except that the result
    ''' keeps its case and language 0 returns the text unchanged.
    ''' </summary>
    Function CheckLangMats(txt As String) As String

        If TranslationDataReady = False Then Return txt
        If VELRELIN_LanguageID = 0 Then Return txt
        If txt = "" Then Return txt

        For i As Long = 1 To AzTranslations_Mats
            If Ar_LANG_Mats(i, 2) = txt Then
                If IsDBNull(Ar_LANG_Mats(i, VELRELIN_LanguageID + 2)) = True Then Exit For
                If Ar_LANG_Mats(i, VELRELIN_LanguageID + 2) <> "" Then txt = Ar_LANG_Mats(i, VELRELIN_LanguageID + 2)
                Exit For
            End If
            Application.DoEvents()
        Next

        Return txt

    End Function

    ''' <summary>
    ''' Returns the inner text of the FullScreen element under the root of the display settings file
    ''' below AppLocalPath. The return type is String, so the False results reach callers as the
    ''' text "False", while a found element returns its raw text.
    ''' </summary>
    Function IsBorderlessEnabled() As String
        ' Pfad anpassen: Zeigt ins Options\Graphics unter deinem Installationspfad
        Dim configPath As String = AppLocalPath & "\Options\Graphics\DisplaySettings.xml"

        ' Prüfen, ob die Datei existiert
        If Not IO.File.Exists(configPath) Then Return False

        Try
            ' XML-Dokument laden
            Dim configDoc As XDocument = XDocument.Load(configPath)

            ' Den Knoten <FullScreen> suchen
            Dim networkNode As XElement = configDoc.Root.Element("FullScreen")

            If networkNode Is Nothing Then Return False

            ' Den Wert des Knotens auslesen
            Return networkNode.Value

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' True only when the first Network element under the root carries a VerboseLogging or
    ''' verboseLogging attribute whose value is exactly "1"; a missing file, element or attribute
    ''' gives False.
    ''' </summary>
    Function IsVerboseLoggingEnabled(installPath As String, filename As String) As Boolean
        Dim configPath As String = installPath & filename

        ' Prüfen, ob die Datei existiert
        If Not IO.File.Exists(configPath) Then Return False

        Try
            ' XML-Dokument laden
            Dim configDoc As XDocument = XDocument.Load(configPath)

            ' Den Knoten <Network> mit dem Attribut "VerboseLogging" suchen
            Dim networkNode As XElement = configDoc.Root.Element("Network")

            If networkNode Is Nothing Then Return False

            ' Das Attribut "VerboseLogging" suchen, berücksichtigt Groß-/Kleinschreibung
            Dim verboseLoggingAttr As XAttribute = networkNode.Attribute("VerboseLogging")
            If verboseLoggingAttr Is Nothing Then verboseLoggingAttr = networkNode.Attribute("verboseLogging") ' Groß-/Kleinschreibung anpassen

            If verboseLoggingAttr Is Nothing Then Return False

            ' Wert des Attributs überprüfen

            Return verboseLoggingAttr.Value = "1"
        Catch ex As Exception
            MsgBox("Multiple entries of VerboseLogging detected at the AppConfig.xml file, please remove the entries! Closing VELRELIN.", vbCritical, "PROBLEM DETECTED")
            Shell("explorer """ & Game_Path & "", vbNormalFocus)
            Application.Exit()
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Writes a minimal AppConfigLocal.xml into path__1 whose Network element has
    ''' VerboseLogging="1", the form IsVerboseLoggingEnabled accepts. An existing file is left as it
    ''' is, even without that attribute; True means the file existed or was written, False that
    ''' writing failed after a message box.
    ''' </summary>
    Function CreateAppConfigLocal(path__1 As String) As Boolean
        Dim configLocalPath As String = Path.Combine(path__1, "AppConfigLocal.xml")
        If Not System.IO.File.Exists(configLocalPath) Then

            Try
                Using writer As New StreamWriter(configLocalPath)
                    writer.WriteLine("<AppConfig>")
                    writer.WriteLine(" <Network")
                    writer.WriteLine("  VerboseLogging=""1"">")
                    writer.WriteLine(" </Network>")
                    writer.WriteLine("</AppConfig>")
                End Using
            Catch ex As Exception
                MsgBox("Creating AppConfigLocal failed! Exception: " & ex.Message, MsgBoxStyle.Critical, "ERROR MESSAGE")
                Return False
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Counts exact, case-sensitive matches of ch; e.g. "a,b,,c" with "," gives 3.
    ''' </summary>
    Function CountCharacter(value As String, ch As Char) As Integer
        Return value.Count(Function(c As Char) c = ch)
    End Function

    ''' <summary>
    ''' Growth check against the shared JournalSize: True only when the file is longer than the last
    ''' recorded size, which is then raised to the new length. A shorter file returns False and
    ''' leaves JournalSize at the larger value.
    ''' </summary>
    Function CheckFileChanged(FileName As String) As Boolean

        Dim info As New FileInfo(FileName)
        Dim currentFileSize As Decimal = info.Length
        CheckFileChanged = False

        If currentFileSize > JournalSize Then JournalSize = currentFileSize : Return True

    End Function

    ''' <summary>
    ''' True when the station has any good that is not excluded and has a buy value above 0 in
    ''' ArData_Buy (goods as rows, station IDs as columns); IDs of 0 or below return False at once.
    ''' DoEvents runs for each good.
    ''' </summary>
    Function CheckGoods(Station_ID As Long) As Boolean
        ' 20.04.21

        CheckGoods = False
        If Station_ID <= 0 Then Exit Function
        For i As Long = 1 To AzGoods
            Application.DoEvents()
            If ArData_Buy(i, Station_ID) > 0 And Ar_Exclude(i) = 0 Then Return True
        Next

    End Function

    ''' <summary>
    ''' Builds the display text of a key and modifier, as stored in HK_keys, and returns the index
    ''' of that text, or 0 when it is not listed; a match at index 0 also returns 0.
    ''' </summary>
    Function Get_HKeys(HKey As Keys, ModKey As Keys) As Long
        Dim tmpKey As String = ""
        Dim n As Long
        Get_HKeys = 0
        If HKey = Keys.None Then Exit Function
        ' 1000 is what Chk_key returns for an ALT text whose key it does not recognise, so that
        ' code is rejected here like Keys.None.
        If HKey = 1000 Then Exit Function

        ' Key names longer than two characters get a "NUM " prefix: Keys.Divide gives "NUM DIVIDE"
        ' and Keys.F5 gives "F5"; without a modifier a digit stays "D1".
        If ModKey = 0 Then
            If Len(UCase(HKey.ToString)) > 2 Then
                tmpKey = "NUM " & UCase(HKey.ToString)
            Else
                tmpKey = UCase(HKey.ToString)
            End If
        End If

        ' The modifier arrives as a mouse-button Keys value: LButton (1) stands for ALT, RButton
        ' (2) for CTRL and MButton (4) for SHIFT, the same numbers Get_HKeyModID returns. With a
        ' modifier, two-character names containing "D" lose it, so D7 becomes "ALT + 7".
        If ModKey = Keys.LButton Then
            If Len(UCase(HKey.ToString)) > 2 Then tmpKey = "ALT + NUM " & UCase(HKey.ToString) Else If Len(HKey.ToString) = 2 And HKey.ToString.Contains("D") Then tmpKey = "ALT + " & Replace(UCase(HKey.ToString), "D", "") Else tmpKey = "ALT + " & UCase(HKey.ToString)
        End If

        If ModKey = Keys.RButton Then
            ' For CTRL and SHIFT, "TAB" is kept without the NUM prefix, giving "CTRL + TAB";
            ' longer names such as F10 become "CTRL + NUM F10".
            If Len(UCase(HKey.ToString)) > 2 And UCase(HKey.ToString) <> "TAB" Then tmpKey = "CTRL + NUM " & UCase(HKey.ToString) Else If Len(HKey.ToString) = 2 And HKey.ToString.Contains("D") Then tmpKey = "CTRL + " & Replace(UCase(HKey.ToString), "D", "") Else tmpKey = "CTRL + " & UCase(HKey.ToString)
        End If

        If ModKey = Keys.MButton Then
            If Len(UCase(HKey.ToString)) > 2 And UCase(HKey.ToString) <> "TAB" Then tmpKey = "SHIFT + NUM " & UCase(HKey.ToString) Else If Len(HKey.ToString) = 2 And HKey.ToString.Contains("D") Then tmpKey = "SHIFT + " & Replace(UCase(HKey.ToString), "D", "") Else tmpKey = "SHIFT + " & UCase(HKey.ToString)
        End If

        For n = 0 To HK_keys.Count - 1
            If HK_keys(n) = tmpKey Then Get_HKeys = n : Exit For
        Next

    End Function

    ''' <summary>
    ''' Maps a hotkey text back to a Keys value and then adds 1000 for ALT, 2000 for CTRL and 4000
    ''' for SHIFT. Examples: "CTRL + 5" gives Keys.D5 (53) + 2000 = 2053; "NUM ADD" gives Keys.Add
    ''' (107). Unknown text gives Keys.None, plus the modifier offset if a modifier prefix is
    ''' present.
    ''' </summary>
    Function Chk_key(hkey As String) As Keys
        Chk_key = Keys.None

        If hkey = CL_None Then Chk_key = Keys.None

        ' NUM PAD KEYs
        If hkey = "F1" Then Chk_key = Keys.F1
        If hkey = "F2" Then Chk_key = Keys.F2
        If hkey = "F3" Then Chk_key = Keys.F3
        If hkey = "F4" Then Chk_key = Keys.F4
        If hkey = "F5" Then Chk_key = Keys.F5
        If hkey = "F6" Then Chk_key = Keys.F6
        If hkey = "F7" Then Chk_key = Keys.F7
        If hkey = "F8" Then Chk_key = Keys.F8
        If hkey = "F9" Then Chk_key = Keys.F9
        If hkey = "NUM DIVIDE" Then Chk_key = Keys.Divide
        If hkey = "NUM MULTIPLY" Then Chk_key = Keys.Multiply
        If hkey = "NUM SUBTRACT" Then Chk_key = Keys.Subtract
        If hkey = "NUM ADD" Then Chk_key = Keys.Add

        ' CTRL KEYs
        If hkey = "CTRL + 1" Then Chk_key = Keys.D1
        If hkey = "CTRL + 2" Then Chk_key = Keys.D2
        If hkey = "CTRL + 3" Then Chk_key = Keys.D3
        If hkey = "CTRL + 4" Then Chk_key = Keys.D4
        If hkey = "CTRL + 5" Then Chk_key = Keys.D5
        If hkey = "CTRL + 6" Then Chk_key = Keys.D6
        If hkey = "CTRL + 7" Then Chk_key = Keys.D7
        If hkey = "CTRL + 8" Then Chk_key = Keys.D8
        If hkey = "CTRL + 9" Then Chk_key = Keys.D9
        If hkey = "CTRL + 0" Then Chk_key = Keys.D0
        If hkey = "CTRL + A" Then Chk_key = Keys.A
        If hkey = "CTRL + B" Then Chk_key = Keys.B
        If hkey = "CTRL + C" Then Chk_key = Keys.C
        If hkey = "CTRL + D" Then Chk_key = Keys.D
        If hkey = "CTRL + E" Then Chk_key = Keys.E
        If hkey = "CTRL + F" Then Chk_key = Keys.F
        If hkey = "CTRL + G" Then Chk_key = Keys.G
        If hkey = "CTRL + H" Then Chk_key = Keys.H
        If hkey = "CTRL + I" Then Chk_key = Keys.I
        If hkey = "CTRL + J" Then Chk_key = Keys.J
        If hkey = "CTRL + K" Then Chk_key = Keys.K
        If hkey = "CTRL + L" Then Chk_key = Keys.L
        If hkey = "CTRL + M" Then Chk_key = Keys.M
        If hkey = "CTRL + N" Then Chk_key = Keys.N
        If hkey = "CTRL + O" Then Chk_key = Keys.O
        If hkey = "CTRL + P" Then Chk_key = Keys.P
        If hkey = "CTRL + Q" Then Chk_key = Keys.Q
        If hkey = "CTRL + R" Then Chk_key = Keys.R
        If hkey = "CTRL + S" Then Chk_key = Keys.S
        If hkey = "CTRL + T" Then Chk_key = Keys.T
        If hkey = "CTRL + U" Then Chk_key = Keys.U
        If hkey = "CTRL + V" Then Chk_key = Keys.V
        If hkey = "CTRL + W" Then Chk_key = Keys.W
        If hkey = "CTRL + X" Then Chk_key = Keys.X
        If hkey = "CTRL + Y" Then Chk_key = Keys.Y
        If hkey = "CTRL + Z" Then Chk_key = Keys.Z
        If hkey = "CTRL + F1" Then Chk_key = Keys.F1
        If hkey = "CTRL + F2" Then Chk_key = Keys.F2
        If hkey = "CTRL + F3" Then Chk_key = Keys.F3
        If hkey = "CTRL + F4" Then Chk_key = Keys.F4
        If hkey = "CTRL + F5" Then Chk_key = Keys.F5
        If hkey = "CTRL + F6" Then Chk_key = Keys.F6
        If hkey = "CTRL + F7" Then Chk_key = Keys.F7
        If hkey = "CTRL + F8" Then Chk_key = Keys.F8
        If hkey = "CTRL + F9" Then Chk_key = Keys.F9
        If hkey = "CTRL + NUM DIVIDE" Then Chk_key = Keys.Divide
        If hkey = "CTRL + NUM MULTIPLY" Then Chk_key = Keys.Multiply
        If hkey = "CTRL + NUM SUBTRACT" Then Chk_key = Keys.Subtract
        If hkey = "CTRL + NUM ADD" Then Chk_key = Keys.Add
        ' Tab is recognised only with CTRL.
        If hkey = "CTRL + TAB" Then Chk_key = Keys.Tab

        ' ALT KEYs
        If hkey = "ALT + 1" Then Chk_key = Keys.D1
        If hkey = "ALT + 2" Then Chk_key = Keys.D2
        If hkey = "ALT + 3" Then Chk_key = Keys.D3
        If hkey = "ALT + 4" Then Chk_key = Keys.D4
        If hkey = "ALT + 5" Then Chk_key = Keys.D5
        If hkey = "ALT + 6" Then Chk_key = Keys.D6
        If hkey = "ALT + 7" Then Chk_key = Keys.D7
        If hkey = "ALT + 8" Then Chk_key = Keys.D8
        If hkey = "ALT + 9" Then Chk_key = Keys.D9
        If hkey = "ALT + 0" Then Chk_key = Keys.D0
        If hkey = "ALT + A" Then Chk_key = Keys.A
        If hkey = "ALT + B" Then Chk_key = Keys.B
        If hkey = "ALT + C" Then Chk_key = Keys.C
        If hkey = "ALT + D" Then Chk_key = Keys.D
        If hkey = "ALT + E" Then Chk_key = Keys.E
        If hkey = "ALT + F" Then Chk_key = Keys.F
        If hkey = "ALT + G" Then Chk_key = Keys.G
        If hkey = "ALT + H" Then Chk_key = Keys.H
        If hkey = "ALT + I" Then Chk_key = Keys.I
        If hkey = "ALT + J" Then Chk_key = Keys.J
        If hkey = "ALT + K" Then Chk_key = Keys.K
        If hkey = "ALT + L" Then Chk_key = Keys.L
        If hkey = "ALT + M" Then Chk_key = Keys.M
        If hkey = "ALT + N" Then Chk_key = Keys.N
        If hkey = "ALT + O" Then Chk_key = Keys.O
        If hkey = "ALT + P" Then Chk_key = Keys.P
        If hkey = "ALT + Q" Then Chk_key = Keys.Q
        If hkey = "ALT + R" Then Chk_key = Keys.R
        If hkey = "ALT + S" Then Chk_key = Keys.S
        If hkey = "ALT + T" Then Chk_key = Keys.T
        If hkey = "ALT + U" Then Chk_key = Keys.U
        If hkey = "ALT + V" Then Chk_key = Keys.V
        If hkey = "ALT + W" Then Chk_key = Keys.W
        If hkey = "ALT + X" Then Chk_key = Keys.X
        If hkey = "ALT + Y" Then Chk_key = Keys.Y
        If hkey = "ALT + Z" Then Chk_key = Keys.Z
        If hkey = "ALT + F1" Then Chk_key = Keys.F1
        If hkey = "ALT + F2" Then Chk_key = Keys.F2
        If hkey = "ALT + F3" Then Chk_key = Keys.F3
        If hkey = "ALT + F4" Then Chk_key = Keys.F4
        If hkey = "ALT + F5" Then Chk_key = Keys.F5
        If hkey = "ALT + F6" Then Chk_key = Keys.F6
        If hkey = "ALT + F7" Then Chk_key = Keys.F7
        If hkey = "ALT + F8" Then Chk_key = Keys.F8
        If hkey = "ALT + F9" Then Chk_key = Keys.F9
        If hkey = "ALT + NUM DIVIDE" Then Chk_key = Keys.Divide
        If hkey = "ALT + NUM MULTIPLY" Then Chk_key = Keys.Multiply
        If hkey = "ALT + NUM SUBTRACT" Then Chk_key = Keys.Subtract
        If hkey = "ALT + NUM ADD" Then Chk_key = Keys.Add

        ' SHIFT KEYs
        If hkey = "SHIFT + 1" Then Chk_key = Keys.D1
        If hkey = "SHIFT + 2" Then Chk_key = Keys.D2
        If hkey = "SHIFT + 3" Then Chk_key = Keys.D3
        If hkey = "SHIFT + 4" Then Chk_key = Keys.D4
        If hkey = "SHIFT + 5" Then Chk_key = Keys.D5
        If hkey = "SHIFT + 6" Then Chk_key = Keys.D6
        If hkey = "SHIFT + 7" Then Chk_key = Keys.D7
        If hkey = "SHIFT + 8" Then Chk_key = Keys.D8
        If hkey = "SHIFT + 9" Then Chk_key = Keys.D9
        If hkey = "SHIFT + 0" Then Chk_key = Keys.D0
        If hkey = "SHIFT + A" Then Chk_key = Keys.A
        If hkey = "SHIFT + B" Then Chk_key = Keys.B
        If hkey = "SHIFT + C" Then Chk_key = Keys.C
        If hkey = "SHIFT + D" Then Chk_key = Keys.D
        If hkey = "SHIFT + E" Then Chk_key = Keys.E
        If hkey = "SHIFT + F" Then Chk_key = Keys.F
        If hkey = "SHIFT + G" Then Chk_key = Keys.G
        If hkey = "SHIFT + H" Then Chk_key = Keys.H
        If hkey = "SHIFT + I" Then Chk_key = Keys.I
        If hkey = "SHIFT + J" Then Chk_key = Keys.J
        If hkey = "SHIFT + K" Then Chk_key = Keys.K
        If hkey = "SHIFT + L" Then Chk_key = Keys.L
        If hkey = "SHIFT + M" Then Chk_key = Keys.M
        If hkey = "SHIFT + N" Then Chk_key = Keys.N
        If hkey = "SHIFT + O" Then Chk_key = Keys.O
        If hkey = "SHIFT + P" Then Chk_key = Keys.P
        If hkey = "SHIFT + Q" Then Chk_key = Keys.Q
        If hkey = "SHIFT + R" Then Chk_key = Keys.R
        If hkey = "SHIFT + S" Then Chk_key = Keys.S
        If hkey = "SHIFT + T" Then Chk_key = Keys.T
        If hkey = "SHIFT + U" Then Chk_key = Keys.U
        If hkey = "SHIFT + V" Then Chk_key = Keys.V
        If hkey = "SHIFT + W" Then Chk_key = Keys.W
        If hkey = "SHIFT + X" Then Chk_key = Keys.X
        If hkey = "SHIFT + Y" Then Chk_key = Keys.Y
        If hkey = "SHIFT + Z" Then Chk_key = Keys.Z
        If hkey = "SHIFT + F1" Then Chk_key = Keys.F1
        If hkey = "SHIFT + F2" Then Chk_key = Keys.F2
        If hkey = "SHIFT + F3" Then Chk_key = Keys.F3
        If hkey = "SHIFT + F4" Then Chk_key = Keys.F4
        If hkey = "SHIFT + F5" Then Chk_key = Keys.F5
        If hkey = "SHIFT + F6" Then Chk_key = Keys.F6
        If hkey = "SHIFT + F7" Then Chk_key = Keys.F7
        If hkey = "SHIFT + F8" Then Chk_key = Keys.F8
        If hkey = "SHIFT + F9" Then Chk_key = Keys.F9
        If hkey = "SHIFT + NUM DIVIDE" Then Chk_key = Keys.Divide
        If hkey = "SHIFT + NUM MULTIPLY" Then Chk_key = Keys.Multiply
        If hkey = "SHIFT + NUM SUBTRACT" Then Chk_key = Keys.Subtract
        If hkey = "SHIFT + NUM ADD" Then Chk_key = Keys.Add

        ' Modifiers are found by substring, independent of the key tests above, so the offset is
        ' added even when no key matched.
        If hkey.Contains("ALT +") Then Chk_key = Chk_key + 1000
        If hkey.Contains("CTRL +") Then Chk_key = Chk_key + 2000
        If hkey.Contains("SHIFT +") Then Chk_key = Chk_key + 4000

        Return Chk_key

    End Function

    ''' <summary>
    ''' Keeps hotkey assignments unique: each binding other than the one named by ToCheck whose key
    ''' and modifier equal Htkey and Htmod is cleared to Keys.None together with its modifier. A key
    ''' of 0 means there is nothing to compare.
    ''' </summary>
    Sub Check_Hotkey(Htkey As Long, Htmod As Long, ToCheck As String)

        If Htkey = 0 Then Exit Sub

        If Htkey = HK_Focus And Htmod = HK_Focus_mod And ToCheck <> "Focus" Then HK_Focus = Keys.None : HK_Focus_mod = Keys.None
        If Htkey = HK_Hide And Htmod = HK_Hide_Mod And ToCheck <> "Hide" Then HK_Hide = Keys.None : HK_Hide_Mod = Keys.None
        If Htkey = HK_Camera_Picture And Htmod = HK_Camera_Picture_mod And ToCheck <> "Camera_Picture" Then HK_Camera_Picture = Keys.None : HK_Camera_Picture_mod = Keys.None
        If Htkey = HK_Camera And Htmod = HK_Camera_Mod And ToCheck <> "Camera" Then HK_Camera = Keys.None : HK_Camera_Mod = Keys.None
        If Htkey = HK_Camera_Zin And Htmod = HK_Camera_Zin_Mod And ToCheck <> "Camera_Zin" Then HK_Camera_Zin = Keys.None : HK_Camera_Zin_Mod = Keys.None
        If Htkey = HK_Camera_Zout And Htmod = HK_Camera_Zout_Mod And ToCheck <> "Camera_Zout" Then HK_Camera_Zout = Keys.None : HK_Camera_Zout_Mod = Keys.None
        If Htkey = HK_Options And Htmod = HK_Options_Mod And ToCheck <> "Options" Then HK_Options = Keys.None : HK_Options_Mod = Keys.None
        If Htkey = HK_ERLog And Htmod = HK_ERLog_Mod And ToCheck <> "ERLog" Then HK_ERLog = Keys.None : HK_ERLog_Mod = Keys.None
        If Htkey = HK_Navigation And Htmod = HK_Navigation_Mod And ToCheck <> "Navigation" Then HK_Navigation = Keys.None : HK_Navigation_Mod = Keys.None
        If Htkey = HK_Trade And Htmod = HK_Trade_Mod And ToCheck <> "Trade" Then HK_Trade = Keys.None : HK_Trade_Mod = Keys.None
        If Htkey = HK_Personal And Htmod = HK_Personal_Mod And ToCheck <> "Personal" Then HK_Personal = Keys.None : HK_Personal_Mod = Keys.None
        If Htkey = HK_Commodity And Htmod = HK_Commodity_Mod And ToCheck <> "Commodity" Then HK_Commodity = Keys.None : HK_Commodity_Mod = Keys.None
        If Htkey = HK_Summary And Htmod = HK_Summary_Mod And ToCheck <> "Summary" Then HK_Summary = Keys.None : HK_Summary_Mod = Keys.None
        If Htkey = HK_Cargo And Htmod = HK_Cargo_Mod And ToCheck <> "Credits" Then HK_Cargo = Keys.None : HK_Cargo_Mod = Keys.None
        If Htkey = HK_Minimap And Htmod = HK_Minimap And ToCheck <> "Minimap" Then HK_Minimap = Keys.None : HK_Minimap = Keys.None
        If Htkey = HK_Waypoints And Htmod = HK_Waypoints_Mod And ToCheck <> "Waypoints" Then HK_Waypoints = Keys.None : HK_Waypoints_Mod = Keys.None
        If Htkey = HK_Finder And Htmod = HK_Finder_Mod And ToCheck <> "Finder" Then HK_Finder = Keys.None : HK_Finder_Mod = Keys.None
        If Htkey = HK_Planner And Htmod = HK_Planner_Mod And ToCheck <> "Planner" Then HK_Planner = Keys.None : HK_Planner_Mod = Keys.None
        If Htkey = HK_EDMC And Htmod = HK_EDMC_Mod And ToCheck <> "EDMC" Then HK_EDMC = Keys.None : HK_EDMC_Mod = Keys.None
        If Htkey = HK_Cartography And Htmod = HK_Cartography_mod And ToCheck <> "Cartography" Then HK_Cartography = Keys.None : HK_Cartography_mod = Keys.None
        If Htkey = HK_Database And Htmod = HK_Database_Mod And ToCheck <> "Database" Then HK_Database = Keys.None : HK_Database_Mod = Keys.None
        If Htkey = HK_ScanProt And Htmod = HK_ScanProt And ToCheck <> "ScanProtocol" Then HK_ScanProt = Keys.None : HK_ScanProt_mod = Keys.None
        If Htkey = HK_Bookmarks And Htmod = HK_Bookmarks_mod And ToCheck <> "Bookmarks" Then HK_Bookmarks = Keys.None : HK_Bookmarks_mod = Keys.None
        If Htkey = HK_Favorites And Htmod = HK_Favorites_mod And ToCheck <> "Favorites" Then HK_Favorites = Keys.None : HK_Favorites_mod = Keys.None
        If Htkey = HK_Notes And Htmod = HK_Notes_mod And ToCheck <> "Notes" Then HK_Notes = Keys.None : HK_Notes_mod = Keys.None
        If Htkey = HK_Factions And Htmod = HK_Factions_Mod And ToCheck <> "Factions" Then HK_Factions = Keys.None : HK_Factions_Mod = Keys.None
        If Htkey = HK_Clock And Htmod = HK_Clock_Mod And ToCheck <> "Clock" Then HK_Clock = Keys.None : HK_Clock_Mod = Keys.None
        If Htkey = HK_NavSystems And Htmod = HK_NavSystems_Mod And ToCheck <> "NavSystems" Then HK_NavSystems = Keys.None : HK_NavSystems_Mod = Keys.None
        If Htkey = HK_NavMarkets And Htmod = HK_NavMarkets_Mod And ToCheck <> "NavMarkets" Then HK_NavMarkets = Keys.None : HK_NavMarkets_Mod = Keys.None
        If Htkey = HK_NavLocations And Htmod = HK_NavLocations_Mod And ToCheck <> "NavLocations" Then HK_NavLocations = Keys.None : HK_NavLocations_Mod = Keys.None
        If Htkey = HK_NavRegion And Htmod = HK_NavRegion_Mod And ToCheck <> "NavRegion" Then HK_NavRegion = Keys.None : HK_NavRegion_Mod = Keys.None
        If Htkey = HK_NavLog And Htmod = HK_NavLog_Mod And ToCheck <> "NavLog" Then HK_NavLog = Keys.None : HK_NavLog_Mod = Keys.None
        If Htkey = HK_PersoCommander And Htmod = HK_PersoCommander_Mod And ToCheck <> "PersoCommander" Then HK_PersoCommander = Keys.None : HK_PersoCommander_Mod = Keys.None
        If Htkey = HK_PersoShip And Htmod = HK_PersoShip_Mod And ToCheck <> "PersoShip" Then HK_PersoShip = Keys.None : HK_PersoShip_Mod = Keys.None
        If Htkey = HK_PersoCredits And Htmod = HK_PersoCredits_Mod And ToCheck <> "PersoCredits" Then HK_PersoCredits = Keys.None : HK_PersoCredits_Mod = Keys.None
        If Htkey = HK_PersoCrew And Htmod = HK_PersoCrew_Mod And ToCheck <> "PersoCrew" Then HK_PersoCrew = Keys.None : HK_PersoCrew_Mod = Keys.None
        If Htkey = HK_PersoMissions And Htmod = HK_PersoMissions_Mod And ToCheck <> "PersoMissions" Then HK_PersoMissions = Keys.None : HK_PersoMissions_Mod = Keys.None
        If Htkey = HK_PersoBounties And Htmod = HK_PersoBounties_Mod And ToCheck <> "PersoBounties" Then HK_PersoBounties = Keys.None : HK_PersoBounties_Mod = Keys.None
        If Htkey = HK_PersoHangar And Htmod = HK_PersoHangar_Mod And ToCheck <> "PersoHangar" Then HK_PersoHangar = Keys.None : HK_PersoHangar_Mod = Keys.None
        If Htkey = HK_PersoNote1 And Htmod = HK_PersoNote1_Mod And ToCheck <> "PersoNote1" Then HK_PersoNote1 = Keys.None : HK_PersoNote1_Mod = Keys.None
        If Htkey = HK_PersoNote2 And Htmod = HK_PersoNote2_Mod And ToCheck <> "PersoNote2" Then HK_PersoNote2 = Keys.None : HK_PersoNote2_Mod = Keys.None
        If Htkey = HK_PersoNote3 And Htmod = HK_PersoNote3_Mod And ToCheck <> "PersoNote3" Then HK_PersoNote3 = Keys.None : HK_PersoNote3_Mod = Keys.None
        If Htkey = HK_PersoNote4 And Htmod = HK_PersoNote4_Mod And ToCheck <> "PersoNote4" Then HK_PersoNote4 = Keys.None : HK_PersoNote4_Mod = Keys.None
        If Htkey = HK_PersoNote5 And Htmod = HK_PersoNote5_Mod And ToCheck <> "PersoNote5" Then HK_PersoNote5 = Keys.None : HK_PersoNote5_Mod = Keys.None
        If Htkey = HK_Missions And Htmod = HK_Missions_Mod And ToCheck <> "Missions" Then HK_Missions = Keys.None : HK_Missions_Mod = Keys.None
        If Htkey = HK_Exit And Htmod = HK_Exit_mod And ToCheck <> "Exit" Then HK_Exit = Keys.None : HK_Exit_mod = Keys.None
        If Htkey = HK_ChangeHUD And Htmod = HK_ChangeHUD_mod And ToCheck <> "ChangeHUD" Then HK_ChangeHUD = Keys.None : HK_ChangeHUD_mod = Keys.None

    End Sub

    ''' <summary>
    ''' Reads the modifier back out of a Chk_key code by thresholds: above 4000 is SHIFT (4), above
    ''' 2000 CTRL (2), above 1000 ALT (1), otherwise 0. Example: 2053 gives 2.
    ''' </summary>
    Function Get_HKeyModID(KeyID As Integer) As Integer

        If KeyID > 4000 Then Return 4
        If KeyID > 2000 Then Return 2
        If KeyID > 1000 Then Return 1
        Return 0

    End Function

    ''' <summary>
    ''' Tries to open the file for read and write with FileShare.None and closes it at once; any
    ''' failure, including missing permission or a read-only file, counts as in use. A file that
    ''' does not exist is reported as not in use.
    ''' </summary>
    Function FileInUse(ByVal sFile As String) As Boolean

        Dim bReturn As Boolean
        bReturn = False
        If System.IO.File.Exists(sFile) Then
            Try
                Using inStream As New System.IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.ReadWrite, System.IO.FileShare.None)
                End Using
            Catch ex As Exception
                bReturn = True
            End Try
        End If
        Return bReturn

    End Function

    ''' <summary>
    ''' Checks the name part against invalid file-name characters and the directory part against
    ''' invalid path characters; a bare name has an empty directory part, which passes.
    ''' </summary>
    Function FilenameIsOK(fileName As String) As Boolean
        Dim Str As String = IO.Path.GetFileName(fileName)
        Dim Path As String = IO.Path.GetDirectoryName(fileName)
        Return Not Str.Intersect(IO.Path.GetInvalidFileNameChars()).Any() AndAlso
            Not Path.Intersect(IO.Path.GetInvalidPathChars()).Any()
    End Function

    ''' <summary>
    ''' Resolves a cargo name to an ID by searching trade goods, then rares, then materials,
    ''' stopping at the first hit. IsMaterial is set as a side effect and left unchanged when
    ''' nothing matches.
    ''' </summary>
    Function Cargo_FindGoodID(type As String) As Integer

        Cargo_FindGoodID = 0
        type = TranslateNames_EDtoVELRELIN(type)
        For i As Long = 1 To AzGoods
            ' Goods names are compared with spaces, dots and hyphens removed but not uppercased,
            ' e.g. "Agri-Medicines" is compared as "AgriMedicines"; rares are uppercased as well,
            ' and materials are only uppercased.
            If type = Replace(Replace(Replace(Ar_LANG_Goods(i, 2), " ", ""), ".", ""), "-", "") Then Cargo_FindGoodID = Ar_DBGoods(i, 1) : IsMaterial = False : Exit For
        Next

        If Cargo_FindGoodID = 0 Then
            For i As Long = 1 To AzRares
                If type = Replace(Replace(Replace(UCase(Ar_LANG_Rares(i, 2)), " ", ""), ".", ""), "-", "") Then Cargo_FindGoodID = Ar_DBRares(i, 1) : IsMaterial = False : Exit For
            Next
        End If

        If Cargo_FindGoodID = 0 Then
            For i As Integer = 1 To AzMaterials
                If type = UCase(Ar_Materials(i, 3)) Then Cargo_FindGoodID = Ar_Materials(i, 1) : IsMaterial = True : Exit For
            Next
        End If

    End Function

    ''' <summary>
    ''' Returns the 1-based Ar_Cargo row of a ware, or 0. A non-zero WareID is matched against
    ''' column 2, otherwise WareName against column 7; unless Ignore is set, column 5 read as
    ''' Boolean must also equal stolen, so stolen and legal stacks of the same ware are separate
    ''' rows.
    ''' </summary>
    Function Cargo_FindCargoID(WareID As Integer, WareName As String, stolen As Boolean, Ignore As Boolean) As Integer

        Cargo_FindCargoID = 0
        For i As Long = 1 To AzCargo
            If Ignore = True Then
                If WareID = 0 Then
                    If WareName = Ar_Cargo(i, 7) Then Cargo_FindCargoID = i : Exit For
                Else
                    If WareID = Ar_Cargo(i, 2) Then Cargo_FindCargoID = i : Exit For
                End If
            Else
                If WareID = 0 Then
                    If WareName = Ar_Cargo(i, 7) And CBool(Ar_Cargo(i, 5)) = stolen Then Cargo_FindCargoID = i : Exit For
                Else
                    If WareID = Ar_Cargo(i, 2) And CBool(Ar_Cargo(i, 5)) = stolen Then Cargo_FindCargoID = i : Exit For
                End If
            End If

        Next

    End Function

    ''' <summary>
    ''' True when starname equals column 2 of any cartography star row or, failing that, of any body
    ''' row; the match is exact and case-sensitive.
    ''' </summary>
    Function SystemInDB(starname As String) As Boolean

        Dim Found As Boolean = False
        For i As Long = 1 To AzCartoStars
            If starname = Ar_CartoStars(i, 2) Then Found = True : Exit For
        Next

        If Found = False Then
            For i As Long = 1 To AzCartoBodies
                If starname = Ar_CartoBodies(i, 2) Then Found = True : Exit For
            Next
        End If

        Return Found

    End Function

    ''' <summary>
    ''' Splits a CamelCase identifier into uppercase words. Substring is 0-based while Mid is
    ''' 1-based, so index i of a capital is also the 1-based position of the character before it,
    ''' which ends the current word. Any character equal to its uppercase form starts a word, so
    ''' "Mass2" gives "MASS 2".
    ''' </summary>
    Function CorrectModString(Str As String) As String

        CorrectModString = ""

        Dim subPosition As Integer = 1

        For i As Integer = 1 To Str.Length - 1
            If Str.Substring(i, 1) = Str.Substring(i, 1).ToUpper Then
                CorrectModString = CorrectModString & UCase(Mid(Str, subPosition, (i - subPosition) + 1)) & " "
                subPosition = i + 1
            End If
        Next
        CorrectModString = CorrectModString & UCase(Mid(Str, subPosition, Str.Length))

        ' Example: "PowerPerSeconds" becomes "POWER PER SECONDS" and then "POWER  / S", with two
        ' spaces; "DamagePerSecond" contains "PER" but not "PER SECONDS" and stays "DAMAGE PER
        ' SECOND".
        If CorrectModString.Contains("PER") Then CorrectModString = Replace(CorrectModString, "PER SECONDS", " / S")

    End Function

    Function GetMissionName(name As String, Count As Integer, Commodity As String, MissionTargetName As String, MissionTargetType As String, PassengerCount As Integer, PassengerType As String, PassengerVIPs As Boolean, PassengerWanted As Boolean) As String
        '*******************************************************
        ' Ekank....: 05.11.20 
        ' Inhalt...: Translates the given Missiononjective
        '
        ' Params...:
        '    name --> As given by Frontier
        '    Count -->
        '    Commodity -->
        '    MissionTargetName -->
        '    MissionTargetType -->
        '
        ' Returns..:
        '  String with the correct text
        '*********************************************************

        Dim type As String
        Dim Mission As String

        type = UCase(name)
        Mission = type

        ' Keywords are tested in this fixed order and the first hit returns, so a name with two
        ' keywords takes the earlier one; e.g. a name containing PASSENGER and SIGHTSEEING gets
        ' the passenger text. Labels go through CheckLang, dynamic parts are uppercased, and
        ' unmatched names come back uppercased as given.
        If type.Contains("ASSASSINATE") Then 'ok
            If MissionTargetName <> "" Then
                Mission = CheckLang("ASSASSINATE") & ": " & UCase(MissionTargetName) & " (" & UCase(MissionTargetType) & ")"
            Else
                Mission = CheckLang("ASSASSINATE") & ": " & UCase(MissionTargetType)
            End If
            Return Mission 'Assassinate: -TARGET NAME- (-TAGET TYPE-)
        End If

        If type.Contains("ALTRUISM") Then 'ok
            If type.Contains("CREDITS") Then
                Mission = CheckLang("DONATE") & ": " & CheckLang("CREDITS")
            Else
                Mission = CheckLang("DONATE") & ": " & Count & " " & UCase(Commodity)
            End If
            Return Mission 'DONATE: -COUNT- -COMMODITIES-
        End If

        If type.Contains("ASSAULT") Then 'ok
            Mission = CheckLang("ASSAULT") & ": " & UCase(MissionTargetName)
            Return Mission 'Assault: -TARGET TYPE NAME (ADVANCED CATAPOULT)-
        End If

        If type.Contains("COLLECT") Then 'ok
            Mission = CheckLang("ACQUIRE") & ": " & Count & " " & UCase(Commodity)
            Return Mission 'Collect: -COUNT- -COMMODITIES-
        End If

        If type.Contains("COURIER") Then 'ok
            Mission = CheckLang("COURIER") & ": " & CheckLang("DATA")
            Return Mission 'COURIER: DATA
        End If

        If type.Contains("DELIVER") Then 'ok
            Mission = CheckLang("DELIVERY") & ": " & Count & " " & UCase(Commodity)
            Return Mission 'Delivery: -COUNT- -COMMODITIES-
        End If

        If type.Contains("MASSACRE") Then
            Mission = CheckLang("MASSACRE")
            Return Mission 'MASSACRE (MULTIPLE KILLS)
        End If

        If type.Contains("MINING") Then 'ok
            Mission = CheckLang("MINE") & ": " & Count & " " & UCase(Commodity)
            Return Mission 'Mining: -COUNT- -COMMODITIES-
        End If

        If type.Contains("PIRACY") Then 'ok
            Mission = CheckLang("PIRACY") & ": " & UCase(MissionTargetName) & " (" & Count & " " & UCase(Commodity) & ")"
            Return Mission 'PIRACY: TARGETNAME (COUNT COMMODITIES)"
        End If

        If type.Contains("PASSENGER") Then
            Mission = CheckLang("PASSENGERS") & ": " & PassengerCount & " " & UCase(PassengerType)
            If PassengerVIPs = True Then Mission = Mission & " (VIP)"
            If PassengerWanted = True Then Mission = Mission & " (" & CheckLang("WANTED") & ")"
            Return Mission 'Transport Passengers *
        End If

        If type.Contains("RESCUE") Then
            Mission = CheckLang("RESCUE") & " " & CheckLang("OPERATIONS")
            Return Mission
        End If

        If type.Contains("SALVAGE") Then
            'SALVAGE_PLASTICS	SALVAGE
            Mission = CheckLang("SALVAGE") & ": " & Count & " " & UCase(Commodity)
            Return Mission
        End If

        If type.Contains("SCAN") Then
            'MISSION_DATA_SCAN	DATA SCAN DATA	-	-
            'PLANETARYSCAN	PLANETARY SCAN DATA DATA	-	-
            If Count = 0 And Commodity = "" Then Mission = CheckLang("SCAN") & ": " & CheckLang("PLANETARY") Else Mission = CheckLang("SCAN") & ": " & Count & " " & UCase(Commodity)
            Return Mission
        End If

        If type.Contains("SIGHTSEEING") Then 'ok
            'PASSENGERS	SIGHTSEEING TOUR	-15 VIP	-
            Mission = CheckLang("SIGHTSEEING TOUR")
            Return Mission
        End If

        If type.Contains("SMUGGLE") Then 'ok
            'ILLEGAL	SMUGGLE MANIFEST	-37 LEATHER	-
            Mission = CheckLang("SMUGGLE") & ": " & Count & " " & UCase(Commodity)
            Return Mission
        End If

        If type.Contains("SKIMMER") Then
            Mission = CheckLang("SKIMMER HUNT") & ": " & UCase(MissionTargetName)
            Return Mission
        End If

        Return Mission

    End Function

    ''' <summary>
    ''' Maps a mission name to an icon number by keyword, in a different order from GetMissionName:
    ''' a name containing COURIER and SMUGGLE gets icon 6 here. PASSENGER and SIGHT share 18,
    ''' STARTZONE reuses 5, and 0 means no keyword matched.
    ''' </summary>
    Function GetMissionIconID(name As String) As Integer

        Dim type As String = UCase(name)
        Dim Number As Integer = 0

        If type.Contains("ASSASSINATE") Or type.Contains("MASSACRE") Then 'ok
            Number = 1
            ' TIME switches an assassination or massacre to icon 2.
            If type.Contains("TIME") Then Number = 2
            Return Number
        End If

        If type.Contains("ASSAULT") Then 'ok
            Number = 3
            Return Number
        End If

        If type.Contains("ALTRUISM") Then 'ok
            Number = 4
            Return Number
        End If

        If type.Contains("COURIER") Then 'ok
            Number = 5  ' Courier/normal
            ' Within courier names the later tests override the earlier ones, so TIME outranks
            ' PLANET, which outranks SMUGGLE.
            If type.Contains("SMUGGLE") Then Number = 6 ' Smuggle Intelligence
            If type.Contains("PLANET") Then Number = 7 ' Deliver Intelligence
            If type.Contains("TIME") Then Number = 8 ' Urgent Courier
            Return Number
        End If

        If type.Contains("SALVAGE") Then
            Number = 9
            Return Number
        End If

        If type.Contains("COLLECT") Then 'ok
            Number = 10
            Return Number
        End If

        If type.Contains("DELIVER") Then 'ok
            Number = 11
            If type.Contains("PLANET") Then Number = 12 ' Delivery of PLanetData needs to be differenciated
            Return Number
        End If

        If type.Contains("SMUGGLE") Then 'ok
            Number = 13
            Return Number
        End If

        If type.Contains("ILLEGAL") Then 'ok
            Number = 14
            Return Number
        End If

        If type.Contains("PIRACY") Then 'ok
            Number = 15
            Return Number
        End If

        If type.Contains("MINING") Then 'ok
            Number = 16
            Return Number
        End If

        If type.Contains("SCAN") Then 'ok
            Number = 17
            Return Number
        End If

        If type.Contains("PASSENGER") Then 'ok
            Number = 18
            Return Number
        End If

        If type.Contains("SIGHT") Then 'ok
            Number = 18
            Return Number
        End If

        If type.Contains("RESCUE") Then 'ok
            Number = 19
            Return Number
        End If

        If type.Contains("SKIMMER") Then
            Number = 20
            Return Number
        End If

        If type.Contains("STARTZONE") Then 'SITUATION_DEVCON1_OPSONE
            Number = 5
            Return Number
        End If

        Return Number

    End Function

    Function Get_Reputation(Level As Integer) As String

        Get_Reputation = ""

        ' Bands: -90 and below HOSTILE, -89 to -35 UNFRIENDLY, -34 to 4 NEUTRAL, 5 to 35 CORDIAL,
        ' 36 to 90 FRIENDLY, above 90 ALLIED. The bands cover every integer, so the initial "" is
        ' always replaced.
        If Level <= -90 Then Get_Reputation = "HOSTILE"
        If Level > -90 And Level <= -35 Then Get_Reputation = "UNFRIENDLY"
        If Level > -35 And Level <= 4 Then Get_Reputation = "NEUTRAL"
        If Level > 4 And Level <= 35 Then Get_Reputation = "CORDIAL"
        If Level > 35 And Level <= 90 Then Get_Reputation = "FRIENDLY"
        If Level > 90 Then Get_Reputation = "ALLIED"
    End Function

    ''' <summary>
    ''' True when Str is not in column 3 of any shopping row yet; an exact match returns False.
    ''' </summary>
    Function CheckShopList(Str As String) As Boolean

        For i As Integer = 1 To AzShopping
            If Str = Ar_Shopping(i, 3) Then Return False
        Next
        Return True

    End Function

    ''' <summary>
    ''' Estimated star scan value: base k by type ID (22628 for IDs 19, 21 and 22, 14057 for IDs
    ''' 12–15, 24–25, 27–29 and 36–41, otherwise 1200), plus k × Mass / 66.25, plus a term of at
    ''' least 500 that grows with Mass ^ 0.2; times 2.6 when undiscovered, rounded, then times
    ''' StarScanMod.
    ''' </summary>
    Function GetStarValue(StarTypeID As Integer, Mass As Double, WasDiscovered As Boolean) As Decimal

        Dim k As Integer = 1200
        Dim q As Double = 0.56591828
        Dim mult As Double = 1

        If WasDiscovered = False Then mult = 2.6

        If StarTypeID = 19 Or StarTypeID = 21 Or StarTypeID = 22 Then k = 22628
        ' And binds tighter than Or, so each pair is one ID range; none of the ranges includes 19,
        ' 21 or 22, so the two assignments never compete.
        If StarTypeID > 11 And StarTypeID < 16 Or StarTypeID > 23 And StarTypeID < 26 Or StarTypeID > 26 And StarTypeID < 30 Or StarTypeID > 35 And StarTypeID < 42 Then k = 14057

        Dim dval As Decimal = Math.Max(500, (k + (k * q * (Mass) ^ 0.2)) / 3)
        ' Example: k 1200, Mass 1, discovered: dval = max(500, (1200 + 679.10) / 3) = 626.37,
        ' total = 1200 + 18.11 + 626.37 = 1844.48, rounded to 1844 before StarScanMod.
        Dim totalval As Decimal = k + (Mass * k / 66.25) + dval
        totalval = Math.Round((totalval * mult))

        Return Math.Round(totalval * StarScanMod)

    End Function

    ''' <summary>
    ''' Estimated planet scan value: base k by planet type ID and terraformable flag, then max(500,
    ''' (k + k × q × EMass ^ 0.2) × mult) times PlanetScanMod. mult is 1 once mapped, otherwise
    ''' 3.699622554 when also undiscovered and 3.3333333333 when discovered.
    ''' </summary>
    Function GetPlanetValue(PlanetTypeID As Integer, EMass As Double, Terra As Boolean, WasDiscovered As Boolean, WasMapped As Boolean) As Decimal

        Dim k As Integer
        Dim q As Double = 0.56591828
        Dim mult As Double = 1
        If WasMapped = False Then
            If WasDiscovered = False Then mult = 3.699622554 Else mult = 3.3333333333
        End If

        If PlanetTypeID = 1 Then k = 21790
        If PlanetTypeID = 8 Then k = 96932
        If PlanetTypeID = 13 Then k = 1656
        If PlanetTypeID = 14 Or PlanetTypeID = 2 Then
            If Terra = True Then k = 100677 Else k = 9654
        End If
        If PlanetTypeID = 6 Or PlanetTypeID = 7 Then
            If Terra = True Then k = 116295 Else k = 64831
        End If
        ' k 0 means no type above matched; the fallback is 93328 for terraformable bodies and 300
        ' for the rest.
        If k = 0 Then
            If Terra = True Then k = 93328 Else k = 300
        End If

        ' Example: type 13 (k 1656), EMass 1, mapped: 1656 + 937.16 = 2593.16, then times
        ' PlanetScanMod and rounded.
        Return Math.Round(CDec(Math.Max(500, (k + (k * q * (EMass) ^ 0.2)) * mult)) * PlanetScanMod)

    End Function

    ''' <summary>
    ''' Looks up the uppercased type name in column 2 of Ar_DBStarTypes and returns column 1 of the
    ''' first hit, or 0; column 2 must hold uppercase names to match.
    ''' </summary>
    Function GetStarClassID(TypeName As String) As Integer

        GetStarClassID = 0

        For i As Long = 1 To AzStarTypes
            Application.DoEvents()
            If UCase(TypeName) = Ar_DBStarTypes(i, 2) Then GetStarClassID = Ar_DBStarTypes(i, 1) : Exit For
        Next

    End Function

    ''' <summary>
    ''' Here the table name is uppercased, not TypeName, so callers must pass uppercase text; the ID
    ''' comes from the same row of Ar_PlanetClass, so both tables must share their row order.
    ''' </summary>
    Function GetPlanetClassID(TypeName As String) As Integer

        GetPlanetClassID = 0

        For i As Integer = 1 To AzPlanetClass
            Application.DoEvents()
            If TypeName = UCase(Ar_LANG_PlanetClass(i, 2)) Then GetPlanetClassID = Ar_PlanetClass(i, 1) : Exit For
        Next

    End Function

    ''' <summary>
    ''' Uppercases the name and expands two short forms: "Agri" gives "AGRICULTURE" and "HighTech"
    ''' gives "HIGH TECH"; other names come back uppercased.
    ''' </summary>
    Function GetRealEconomy(eco As String) As String

        Dim econ As String = UCase(eco)
        If econ = "AGRI" Then econ = "AGRICULTURE"
        If econ = "HIGHTECH" Then econ = "HIGH TECH"

        Return econ

    End Function

    ''' <summary>
    ''' Only the exact input "PRISONCOLONY" is expanded to "PRISON COLONY"; any other input is
    ''' returned uppercased.
    ''' </summary>
    Function GetRealGovernment(gov As String) As String

        Dim govermnment As String = UCase(gov)
        If gov = "PRISONCOLONY" Then govermnment = "PRISON COLONY"

        Return govermnment

    End Function

    ''' <summary>
    ''' With TL the name is matched against the base-language column 2 of Ar_LANG_FactionStates and
    ''' replaced by the column for the current language (2 + VELRELIN_LanguageID); without TL it is
    ''' matched against column 2 of Ar_DBFactionStates and replaced by the base-language text of the
    ''' same row. Both tables are read with the same index, so their rows must line up; unmatched
    ''' names come back uppercased.
    ''' </summary>
    Function GetRealFactionState(Name As String, Optional TL As Boolean = False) As String

        Dim state As String = UCase(Name)

        For i As Integer = 1 To UBound(Ar_DBFactionStates)

            If TL = True Then
                If state = UCase(Ar_LANG_FactionStates(i, 2)) Then state = UCase(Ar_LANG_FactionStates(i, 2 + VELRELIN_LanguageID)) : Exit For
            Else

                If state = UCase(Ar_DBFactionStates(i, 2)) Then 'acceptable
                    state = UCase(Ar_LANG_FactionStates(i, 2))
                    Exit For
                End If


            End If

        Next

        Return state

    End Function

    ''' <summary>
    ''' Same two lookups as GetRealFactionState, over the security-state tables.
    ''' </summary>
    Function GetRealSecurityState(Name As String, Optional TL As Boolean = False) As String

        Dim state As String = UCase(Name)

        For i As Integer = 1 To UBound(Ar_DBSecurityStates)

            If TL = True Then
                If state = UCase(Ar_LANG_SecurityStates(i, 2)) Then state = UCase(Ar_LANG_SecurityStates(i, 2 + VELRELIN_LanguageID)) : Exit For
            Else

                If state = UCase(Ar_DBSecurityStates(i, 2)) Then 'acceptable
                    state = UCase(Ar_LANG_SecurityStates(i, 2))
                    Exit For
                End If


            End If

        Next

        Return state

    End Function

    ''' <summary>
    ''' Formats a population text: Nothing gives "0", text already containing a space is returned as
    ''' is, and numbers go through TryCDec. Below a million it uses group separators, up to a
    ''' billion millions with two decimals and CL_Millions, above that billions with CL_Billions.
    ''' Example: "2500000" gives "2.50" followed by CL_Millions, with the decimal sign of the
    ''' current culture.
    ''' </summary>
    Function GetRealPop(pop As String) As String

        Dim tpop As String = pop
        If IsNothing(tpop) Then Return "0"
        If tpop.Contains(" ") Then Return tpop
        Dim po As Decimal

        Try
            po = TryCDec(tpop)
            If po < 1000000 Then Return Format(po, "###,##0")
            If po > 999999 And po < 1000000000 Then Return Format(po / 1000000, "#0.#0") & " " & CL_Millions
            If po > 999999999 Then Return Format(po / 1000000000, "#0.#0") & " " & CL_Billions
            Return "0"

        Catch ex As Exception
            Return "0"

        End Try


    End Function

    ''' <summary>
    ''' Uppercases a scan type and, while exploration is active, counts it into ExploreData slots 8
    ''' to 11 before any renaming. Any NAVBEACON variant becomes "NAV BEACON". Current.AutoScan is
    ''' set for AUTOSCAN names and cleared on every other call, so calling this only for display
    ''' text still changes that flag.
    ''' </summary>
    Function GetRealScanType(Name As String) As String

        Dim Nam As String = UCase(Name)

        ' Explorer tracking logic
        If Player.ExplorationActive = True Then
            If Nam = "BASIC" Then ExploreData(8) += 1
            If Nam = "DETAILED" Then ExploreData(9) += 1
            If Nam = "NAVBEACONBASIC" Then ExploreData(10) += 1
            If Nam = "NAVBEACONDETAIL" Then ExploreData(11) += 1
        End If

        If Nam.Contains("NAVBEACON") Then Nam = "NAV BEACON"
        If Nam.Contains("AUTOSCAN") Then Current.AutoScan = True Else Current.AutoScan = False

        Return Nam

    End Function

    ''' <summary>
    ''' Counts Ar_DBLogbook rows whose columns 4 and 5 equal sName and mName; a count of 0 is
    ''' reported as 1, so the result is never below 1.
    ''' </summary>
    Function GetNumLocvisits(sName As String, mName As String) As Integer

        GetNumLocvisits = 0
        For i As Long = AzLogbook To 1 Step -1
            If Ar_DBLogbook(i, 4) = sName And Ar_DBLogbook(i, 5) = mName Then GetNumLocvisits = GetNumLocvisits + 1
        Next

        If GetNumLocvisits = 0 Then GetNumLocvisits = 1

    End Function

    ''' <summary>
    ''' Scans from the highest row index down and returns column 2 of the first match found that
    ''' way, i.e. the last matching entry; 0 when there is none.
    ''' </summary>
    Function GetLVisitLoc(sName As String, mName As String) As Integer

        For i As Long = AzLogbook To 1 Step -1
            If Ar_DBLogbook(i, 4) = sName And Ar_DBLogbook(i, 5) = mName Then GetLVisitLoc = Ar_DBLogbook(i, 2) : Exit Function
        Next

        Return 0

    End Function

    ''' <summary>
    ''' Loads GFX\Stars\Type_&lt;Type&gt;.png, mapping two long names to short file keys first; a
    ''' missing file falls back to the globe resource. Image.FromFile keeps the file open while the
    ''' image is alive.
    ''' </summary>
    Function StarType(Type As String) As Bitmap

        If Type = "SUPERMASSIVEBLACKHOLE" Then Type = "SMBH"
        If Type = "BLACK HOLE" Then Type = "H"

        If IO.File.Exists(AppPath & "\GFX\Stars\Type_" & Type & ".png") = False Then
            StarType = My.Resources.globe
        Else
            StarType = Image.FromFile((AppPath & "\GFX\Stars\Type_" & Type & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
        End If

    End Function

    ''' <summary>
    ''' Spaces are removed to form the file name, e.g. "High metal content body" gives
    ''' "Highmetalcontentbody.png"; when no such file exists, an empty type loads the asteroid belt
    ''' picture and any other the globe resource.
    ''' </summary>
    Function PlanetType(Type As String) As Bitmap
        Dim tType As String = Replace(Type, " ", "")

        If IO.File.Exists(AppPath & "\GFX\Planets\" & tType & ".png") = True Then
            PlanetType = Image.FromFile((AppPath & "\GFX\Planets\" & tType & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
        Else

            If Type = "" Then
                PlanetType = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
            Else
                PlanetType = My.Resources.globe
            End If

        End If


    End Function

    ''' <summary>
    ''' Maps a stellar luminosity code to its translated description with the code appended, e.g.
    ''' "Vz" gives CheckLang("MAIN-SEQUENCE STAR") &amp; " (Vz)". Matching is exact and
    ''' case-sensitive; an empty code gives the unknown-class text and an unlisted one "".
    ''' </summary>
    Function LuminosityClass(lumi As String) As String

        LuminosityClass = ""

        If lumi = "" Then LuminosityClass = CL_Unknown & " " & CL_Class

        If lumi = "0" Then LuminosityClass = CheckLang("HYPERGIANT") & " (" & lumi & ")"
        If lumi = "I" Or lumi = "Ia0" Then LuminosityClass = CheckLang("EXTREMELY LUMINOUS SUPERGIANT") & " (" & lumi & ")" ' Hypergiants and extremely luminous supergiants (either group is sometimes called Ia-0).
        If lumi = "Ia" Then LuminosityClass = CheckLang("LUMINOUS SUPERGIANT") & " (" & lumi & ")"              ' Luminous supergiants
        If lumi = "Iab" Then LuminosityClass = CheckLang("INTERMEDIATE-SIZE LUMINOUS SUPERGIANT") & " (" & lumi & ")"           ' Intermediate-size luminous supergiants
        If lumi = "Ib" Then LuminosityClass = CheckLang("LESS LUMINOUS SUPERGIANT") & " (" & lumi & ")"              ' Less luminous supergiants
        If lumi = "II" Or lumi = "IIa" Or lumi = "IIab" Or lumi = "IIb" Then LuminosityClass = CheckLang("BRIGHT GIANT") & " (" & lumi & ")"     ' Bright giants
        If lumi = "III" Or lumi = "IIIa" Or lumi = "IIIab" Or lumi = "IIIb" Then LuminosityClass = CheckLang("NORMAL GIANT") & " (" & lumi & ")"   ' Normal giants
        If lumi = "IV" Or lumi = "IVa" Or lumi = "IVab" Or lumi = "IVb" Then LuminosityClass = CheckLang("SUBGIANT") & " (" & lumi & ")"   ' Subgiants
        If lumi = "V" Or lumi = "Va" Or lumi = "Vab" Or lumi = "Vb" Or lumi = "Vz" Then LuminosityClass = CheckLang("MAIN-SEQUENCE STAR") & " (" & lumi & ")"  ' Main-sequence stars (also known as dwarfs)
        If lumi = "VI" Then LuminosityClass = CheckLang("SUBDWARF") & " (" & lumi & ")"    ' Subdwarfs
        If lumi = "VII" Then LuminosityClass = CheckLang("WHITEDWARF") & " (" & lumi & ")"  ' White dwarfs
        ', VII Black Dwarf, purely theoretical, no known objects

    End Function

    ''' <summary>
    ''' Queries the system endpoint below EDSM_URL and stores the raw reply in EDSM_Readout for
    ''' later value extraction. Only the literal reply "[]" returns False; a failed request leaves
    ''' json and EDSM_Readout empty and returns True.
    ''' </summary>
    Public Function Check_EDSM_System(iSystem As String) As Boolean
        '12.09.22
        Dim w As New Net.WebClient
        Dim json As String = ""
        Dim url As String = EDSM_URL & "/api-v1/system/?systemName=" & Uri.EscapeDataString(iSystem) & "&showCoordinates=1&showPrimaryStar=1"
        EDSM_Readout = ""

        Try
            json = w.DownloadString(url)
            EDSM_Readout = json
        Catch ex As Exception
        End Try

        If json = "[]" Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Three outcomes: 0 when the request fails; -1 when the reply has no valuableBodies (as the
    ''' empty array for an unknown system) or the body is not listed; otherwise valueMax of the
    ''' first body whose uppercased name equals iBody, so iBody must be uppercase.
    ''' </summary>
    Function Get_EDSM_EstimatedValue(iSystem As String, iBody As String) As Decimal
        ' 27.09.23
        Dim w As New Net.WebClient
        Dim json As String
        Dim url As String = EDSM_URL & "/api-system-v1/estimated-value/?systemName=" & Uri.EscapeDataString(iSystem)
        Dim Value As Decimal = 0
        Dim BodyFound As Boolean = False

        Try
            json = w.DownloadString(url)
        Catch ex As Exception
            Return Value
        End Try

        Dim jobj As Object = JsonConvert.DeserializeObject(Of Object)(json)
        ' The TypeOf test guards the string indexer: a reply that is an array, such as "[]",
        ' deserializes to a JArray, where indexing by a key name would throw.
        Dim obj As Object = If(TypeOf jobj Is Newtonsoft.Json.Linq.JObject, jobj("valuableBodies"), Nothing)

        If Not IsNothing(obj) Then
            For i As Integer = 0 To obj.count - 1
                If UCase(CStr(obj(i)("bodyName"))) = iBody Then
                    ' The JToken is converted to Decimal on assignment; the loop ends right after
                    ' the first matching body.
                    Value = obj(i)("valueMax")
                    BodyFound = True
                End If
                If BodyFound = True Then Exit For
            Next
        Else
            Value = -1
        End If

        If BodyFound = False And Value <> -1 Then Value = -1
        Return Value

    End Function


    ''' <summary>
    ''' Multiplies the average ProcTicks per processed item by the items still to do and reads the
    ''' product as milliseconds. Example: ProcTicks 2000 for 4 items, Maxcount 10: 500 × 6 = 3000
    ''' ms. With nothing processed the function ends without assigning and returns a zero TimeSpan.
    ''' </summary>
    Function Get_EstimatedTime(Maxcount As Long) As TimeSpan

        Dim TS As TimeSpan

        If AzProcessed = 0 Then Exit Function

        Dim intervall As Object = ProcTicks / AzProcessed

        TS = TimeSpan.FromMilliseconds(CLng((Maxcount - AzProcessed) * intervall))

        Return TS

    End Function

    ''' <summary>
    ''' Cuts the value after marker out of flat JSON text by character positions instead of parsing
    ''' it; only the runtime type of Value selects the rule. InStr finds the first occurrence
    ''' anywhere, so a marker without quotes can also match inside a longer key. A missing marker
    ''' gives "" for String and Date and "0" otherwise.
    ''' </summary>
    Function GetSystemEDSM(marker As String, Value As Object, Vstr As String) As String
        ' 160323
        Dim position As Long = InStr(Vstr, marker)
        Dim tPosition As Long
        Dim tagStr As String
        Dim tOffset As Integer

        If position <> 0 Then

            If Value.GetType = GetType(String) Or Value.GetType = GetType(Date) Then

                ' Quoted values start three characters after the unquoted marker, past the closing
                ' quote, colon and opening quote, and end two characters before the next comma.
                ' Example: {"name":"Sol","id":5} with marker name starts at position 10 and gives
                ' "Sol"; the marker with its quotes is one character longer, hence the step back
                ' by one.
                position = InStr(Vstr, marker) + Len(marker) + 3
                If marker.Contains(ChrW(34)) Then position = position - 1

                tPosition = InStr(Mid(Vstr, position), ",")

                If tPosition <> 0 Then tPosition = InStr(Mid(Vstr, position), ",") - 2 + position Else tPosition = InStr(Mid(Vstr, position), "}") - 3 + position
                tagStr = Mid(Vstr, position, tPosition - position)

            Else

                ' Unquoted values start two characters after the marker. Example: marker id in the
                ' text above starts at the 5; with no later comma the end is taken from "}",
                ' giving "5".
                position = InStr(Vstr, marker) + Len(marker) + 2
                If marker.Contains(ChrW(34)) Then position = position - 1

                tPosition = InStr(Mid(Vstr, position), ",")

                ' skip one , to jump to the next entry, this is a decimal value
                If Value.GetType = GetType(Decimal) Then tOffset = InStr(Mid(Vstr, position + tPosition), ",") Else tOffset = 0

                ' this is a double value
                If tPosition <> 0 Then tPosition = InStr(Mid(Vstr, position), ",") - 1 + position + tOffset Else tPosition = InStr(Mid(Vstr, position), "}") - 1 + position
                tagStr = Mid(Vstr, position, tPosition - position)

            End If

            ' The fixed offsets can leave shortened forms of null, so these are mapped to "" for
            ' String and to "0" for other types.
            If tagStr = "nul" Or tagStr = "ul" Or tagStr = "null" Then
                If Value.GetType = GetType(String) Then tagStr = "" Else tagStr = 0
            End If

        Else
            If Value.GetType = GetType(String) Or Value.GetType = GetType(Date) Then tagStr = "" Else tagStr = 0
        End If

        Return tagStr

    End Function

    ''' <summary>
    ''' Same position-based extraction as GetSystemEDSM, with these differences: for strings the
    ''' presence of a quote-comma pair decides whether the end comes from the first comma or from
    ''' "}", numbers never step back for a quoted marker, an arrayStr ends the slice at that text,
    ''' and "0" is also mapped to the empty or zero default.
    ''' </summary>
    Function GetSystem(marker As String, Value As Object, Vstr As String, Optional arrayStr As String = "") As String

        Dim position As Long = InStr(Vstr, marker)
        Dim tPosition As Long
        Dim tagStr As String

        If position <> 0 Then

            If arrayStr = "" Then

                If Value.GetType = GetType(String) Or Value.GetType = GetType(Date) Then

                    position = InStr(Vstr, marker) + Len(marker) + 3
                    If marker.Contains(ChrW(34)) Then position = position - 1

                    tPosition = InStr(Mid(Vstr, position), ChrW(34) & ",")

                    If tPosition <> 0 Then tPosition = InStr(Mid(Vstr, position), ",") - 2 + position Else tPosition = InStr(Mid(Vstr, position), "}") - 3 + position
                    tagStr = Mid(Vstr, position, tPosition - position)

                Else

                    position = InStr(Vstr, marker) + Len(marker) + 2

                    tPosition = InStr(Mid(Vstr, position), ",")

                    If tPosition <> 0 Then tPosition = InStr(Mid(Vstr, position), ",") - 1 + position Else tPosition = InStr(Mid(Vstr, position), "}") - 1 + position
                    tagStr = Mid(Vstr, position, tPosition - position)

                End If

            Else

                position = InStr(Vstr, marker) + Len(marker) + 2
                tPosition = InStr(Mid(Vstr, position), arrayStr)
                tagStr = Mid(Vstr, position, tPosition - position)

            End If

            If tagStr = "nul" Or tagStr = "ul" Or tagStr = "null" Or tagStr = "0" Then
                If Value.GetType = GetType(String) Then tagStr = "" Else tagStr = 0
            End If

        Else
            If Value.GetType = GetType(String) Or Value.GetType = GetType(Date) Then tagStr = "" Else tagStr = 0
        End If

        Return tagStr

    End Function

    ''' <summary>
    ''' Decides whether the relay dump must be fetched again. A missing Timestamp.velrelin always forces
    ''' an update.
    ''' </summary>
    Function NewRelayUpdateRequired() As Boolean
        ' 19.12.22

        If IO.File.Exists(AppPath & "\DUMP\Timestamp.velrelin") Then

            ' Pumps UI events until no other handle holds the file; the loop keeps waiting for as
            ' long as the file stays locked.
            While FileInUse(AppPath & "\DUMP\Timestamp.velrelin")
                Application.DoEvents()
            End While

            ' Every line is parsed but only the last one remains in Relay_Timestamp, as an OLE
            ' Automation date in UTC: whole days plus the time of day as a fraction.
            Using sr As New IO.StreamReader(AppPath & "\DUMP\Timestamp.velrelin")
                While sr.EndOfStream = False
                    Relay_Timestamp = CSng(TryCDec(sr.ReadLine))
                End While
                sr.Close()
            End Using

            Dim RelayDay As Integer = CInt(Fix(Relay_Timestamp))
            Dim CurrentDay As Integer = CInt(Fix(Date.UtcNow.ToOADate))
            Dim RelayHours As Single = Relay_Timestamp - RelayDay
            Dim CurrentHours As Single = Date.UtcNow.ToOADate - CurrentDay

            ' Only a timestamp different from the one stored at the last forced update can trigger
            ' a download; LastRelayDownload changes only when True is returned.
            If CSng(LastRelayDownload) <> Relay_Timestamp Then ' We have a newer date 
                ' Example for the next-day case: relay day N at fraction 0.9, now day N + 1 at
                ' 0.2: one day apart and 0.2 exceeds 0.168, so True. A relay day later than today
                ' falls into the same-day branch.
                If CurrentDay > RelayDay Then

                    ' it is -true- if there are more than 4.032 hours one day range and local CurrentHours is also >4.032 or if there are more than 1 day difference
                    If CurrentDay - RelayDay = 1 And CurrentHours > 0.168 Or CurrentDay - RelayDay > 1 Then
                        Relay_ForceUpdate = True
                        LastRelayDownload = Relay_Timestamp
                        Return True
                    Else
                        Return False
                    End If

                Else ' if RelayDay = CurrentDay
                    ' Same day: True only when the relay timestamp lies before fraction 0.168 and
                    ' the current time lies after it. Example: relay 0.10, now 0.20 gives True;
                    ' relay 0.20, now 0.30 gives False.
                    If CurrentHours > 0.168 And RelayHours < 0.168 Then
                        Relay_ForceUpdate = True
                        LastRelayDownload = Relay_Timestamp
                        Return True
                    Else
                        Return False
                    End If

                End If

            Else ' if LastRelayDownload = Relay_Timestamp )> old and current have the same value
                Return False

            End If

        Else
            Relay_ForceUpdate = True
            Return True

        End If

    End Function

    ''' <summary>
    ''' True if any of the four dump files is absent; False only when all four exist.
    ''' </summary>
    Function RelayFileMissing() As Boolean

        RelayFileMissing = False
        If IO.File.Exists(AppPath & "\DUMP\Systems.jsonl") = False Then Return True
        If IO.File.Exists(AppPath & "\DUMP\Stations.jsonl") = False Then Return True
        If IO.File.Exists(AppPath & "\DUMP\Prices.csv") = False Then Return True
        If IO.File.Exists(AppPath & "\DUMP\Factions.csv") = False Then Return True

    End Function

    ''' <summary>
    ''' Takes the first Ar_Elements row whose name in column 2 occurs anywhere in txt, ignoring
    ''' case, and returns the icon for that row number 1 to 26; no match or a higher row gives the
    ''' generic Res icon. The row order of Ar_Elements must therefore follow this list, and since
    ''' the test is a substring match an earlier name contained in a later one wins.
    ''' </summary>
    Function Find_Element(txt As String) As Bitmap

        Dim ch As Integer = 0
        Dim Result As Bitmap = Nothing

        For i As Integer = 1 To AzElements
            If UCase(txt).Contains(UCase(Ar_Elements(i, 2))) Then ch = i : Exit For
        Next

        If ch = 0 Then Result = My.Resources.Res
        If ch = 1 Then Result = My.Resources.Element_Sb
        If ch = 2 Then Result = My.Resources.Element_As
        If ch = 3 Then Result = My.Resources.Element_Cd
        If ch = 4 Then Result = My.Resources.Element_C
        If ch = 5 Then Result = My.Resources.Element_Cr
        If ch = 6 Then Result = My.Resources.Element_Ge
        If ch = 7 Then Result = My.Resources.Element_Fe
        If ch = 8 Then Result = My.Resources.Element_Mn
        If ch = 9 Then Result = My.Resources.Element_Hg
        If ch = 10 Then Result = My.Resources.Element_Mo
        If ch = 11 Then Result = My.Resources.Element_Ni
        If ch = 12 Then Result = My.Resources.Element_Nb
        If ch = 13 Then Result = My.Resources.Element_P
        If ch = 14 Then Result = My.Resources.Element_Po
        If ch = 15 Then Result = My.Resources.Element_Ru
        If ch = 16 Then Result = My.Resources.Element_Se
        If ch = 17 Then Result = My.Resources.Element_S
        If ch = 18 Then Result = My.Resources.Element_Tc
        If ch = 19 Then Result = My.Resources.Element_Te
        If ch = 20 Then Result = My.Resources.Element_Sn
        If ch = 21 Then Result = My.Resources.Element_W
        If ch = 22 Then Result = My.Resources.Element_V
        If ch = 23 Then Result = My.Resources.Element_Y
        If ch = 24 Then Result = My.Resources.Element_Zn
        If ch = 25 Then Result = My.Resources.Element_Zr
        If ch = 26 Then Result = My.Resources.Element_Re

        If Result Is Nothing Then Return My.Resources.Res

        Return Result

    End Function

    ''' <summary>
    ''' Euclidean length of the pair, e.g. (3, 4) gives 5, with no planet radius or wrap-around, so
    ''' it only gives a distance for values that are already differences.
    ''' </summary>
    Function Get_SRV_Distance(lat As Double, lon As Double) As Double

        Return Math.Sqrt((lat ^ 2) + (lon ^ 2))

    End Function

    Function Pcalc_FindStarID(name As String) As Int32

        StarID = 0
        StarID_Found = False
        ' PPBlockReady gets indices 0 to UsedCPUCores; the wait loop below uses 1 to cores. PP_BR
        ' is the rows per block, e.g. 100003 stars on 8 cores give 12500, leaving 3 rows beyond 8
        ' × 12500. PP_BR and PP_StarName are set before any worker starts.
        PPBlockReady = New Boolean(UsedCPUCores) {}
        PP_BR = CInt(Fix(AzDBStars / UsedCPUCores))
        PP_StarName = name
        Dim cores As Integer = UsedCPUCores

        Dim workerA As New Action(AddressOf C32_StarID_Block1)
        ' BeginInvoke on a delegate runs it asynchronously on a thread-pool thread under .NET
        ' Framework; at most 32 blocks exist, one per core up to that count.
        workerA.BeginInvoke(Nothing, Nothing)
        If cores > 1 Then Dim workerB As New Action(AddressOf C32_StarID_Block2) : workerB.BeginInvoke(Nothing, Nothing)
        If cores > 2 Then Dim workerC As New Action(AddressOf C32_StarID_Block3) : workerC.BeginInvoke(Nothing, Nothing)
        If cores > 3 Then Dim workerD As New Action(AddressOf C32_StarID_Block4) : workerD.BeginInvoke(Nothing, Nothing)
        If cores > 4 Then Dim workerE As New Action(AddressOf C32_StarID_Block5) : workerE.BeginInvoke(Nothing, Nothing)
        If cores > 5 Then Dim workerF As New Action(AddressOf C32_StarID_Block6) : workerF.BeginInvoke(Nothing, Nothing)
        If cores > 6 Then Dim workerG As New Action(AddressOf C32_StarID_Block7) : workerG.BeginInvoke(Nothing, Nothing)
        If cores > 7 Then Dim workerH As New Action(AddressOf C32_StarID_Block8) : workerH.BeginInvoke(Nothing, Nothing)
        If cores > 8 Then Dim workerI As New Action(AddressOf C32_StarID_Block9) : workerI.BeginInvoke(Nothing, Nothing)
        If cores > 9 Then Dim workerJ As New Action(AddressOf C32_StarID_Block10) : workerJ.BeginInvoke(Nothing, Nothing)
        If cores > 10 Then Dim workerK As New Action(AddressOf C32_StarID_Block11) : workerK.BeginInvoke(Nothing, Nothing)
        If cores > 11 Then Dim workerL As New Action(AddressOf C32_StarID_Block12) : workerL.BeginInvoke(Nothing, Nothing)
        If cores > 12 Then Dim workerM As New Action(AddressOf C32_StarID_Block13) : workerM.BeginInvoke(Nothing, Nothing)
        If cores > 13 Then Dim workerN As New Action(AddressOf C32_StarID_Block14) : workerN.BeginInvoke(Nothing, Nothing)
        If cores > 14 Then Dim workerO As New Action(AddressOf C32_StarID_Block15) : workerO.BeginInvoke(Nothing, Nothing)
        If cores > 15 Then Dim workerP As New Action(AddressOf C32_StarID_Block16) : workerP.BeginInvoke(Nothing, Nothing)
        If cores > 16 Then Dim workerQ As New Action(AddressOf C32_StarID_Block17) : workerQ.BeginInvoke(Nothing, Nothing)
        If cores > 17 Then Dim workerR As New Action(AddressOf C32_StarID_Block18) : workerR.BeginInvoke(Nothing, Nothing)
        If cores > 18 Then Dim workerS As New Action(AddressOf C32_StarID_Block19) : workerS.BeginInvoke(Nothing, Nothing)
        If cores > 19 Then Dim workerT As New Action(AddressOf C32_StarID_Block20) : workerT.BeginInvoke(Nothing, Nothing)
        If cores > 20 Then Dim workerU As New Action(AddressOf C32_StarID_Block21) : workerU.BeginInvoke(Nothing, Nothing)
        If cores > 21 Then Dim workerV As New Action(AddressOf C32_StarID_Block22) : workerV.BeginInvoke(Nothing, Nothing)
        If cores > 22 Then Dim workerW As New Action(AddressOf C32_StarID_Block23) : workerW.BeginInvoke(Nothing, Nothing)
        If cores > 23 Then Dim workerX As New Action(AddressOf C32_StarID_Block24) : workerX.BeginInvoke(Nothing, Nothing)
        If cores > 24 Then Dim workerY As New Action(AddressOf C32_StarID_Block25) : workerY.BeginInvoke(Nothing, Nothing)
        If cores > 25 Then Dim workerZ As New Action(AddressOf C32_StarID_Block26) : workerZ.BeginInvoke(Nothing, Nothing)
        If cores > 26 Then Dim workerAA As New Action(AddressOf C32_StarID_Block27) : workerAA.BeginInvoke(Nothing, Nothing)
        If cores > 27 Then Dim workerAB As New Action(AddressOf C32_StarID_Block28) : workerAB.BeginInvoke(Nothing, Nothing)
        If cores > 28 Then Dim workerAC As New Action(AddressOf C32_StarID_Block29) : workerAC.BeginInvoke(Nothing, Nothing)
        If cores > 29 Then Dim workerAD As New Action(AddressOf C32_StarID_Block30) : workerAD.BeginInvoke(Nothing, Nothing)
        If cores > 30 Then Dim workerAE As New Action(AddressOf C32_StarID_Block31) : workerAE.BeginInvoke(Nothing, Nothing)
        If cores > 31 Then Dim workerAG As New Action(AddressOf C32_StarID_Block32) : workerAG.BeginInvoke(Nothing, Nothing)

        ' Waits block by block, pumping events, until each block reports ready or StarID_Found is
        ' set by any of them; each ready flag is reset once seen. StarID is returned afterwards, 0
        ' when no match was recorded.
        Dim count As Integer = cores
        For i As Integer = 1 To count
            While PPBlockReady(i) = False And StarID_Found = False
                Application.DoEvents()
            End While

            If StarID_Found = True Then Exit For
            PPBlockReady(i) = False
        Next

        Return StarID

    End Function


    ''' <summary>
    ''' Returns 0 when the count SQLite_Import_Count leaves in DataCount equals maxBounds, 1 when it
    ''' differs and 999 when an exception occurs; each mismatch or exception is written to the error
    ''' log.
    ''' </summary>
    Function Check_ValidDB(pathDB As String, tableName As String, maxBounds As Integer) As Integer
        ' 02.02.22
        Dim res As Integer = 0

        Try
            SQLite_Import_Count(pathDB, tableName, True)

            If DataCount <> maxBounds Then
                res = 1
                Dim lerrmsg As String = "Path: " & pathDB & vbCrLf & "Table Name: " & tableName & vbCrLf & "Max Columns should be/is: " & maxBounds & " / " & DataCount
                Debug_Errorlog("No code error.", lerrmsg)
                ' On OK the database is deleted and replaced by its .tdm template and the
                ' application exits so the copy is opened at the next start; on Cancel 1 is
                ' returned and the mismatched file stays in place.
                If MsgBox(lerrmsg & vbCrLf & vbCrLf & "Replacing database with a default database ?", vbOKCancel, "ERROR detected in database") = vbOK Then

                    Dim cmdr As String = CleanPlayerName(Player.LoginName)

                    IO.File.Delete(pathDB)

                    ' Waits, pumping events, until the delete is visible, so the copy to the same
                    ' path does not meet the old file.
                    While IO.File.Exists(pathDB) = True
                        Application.DoEvents()
                    End While

                    Dim pathDBTDM As String

                    ' Template path: every ".db" becomes ".tdm" and the DB folder, including
                    ' CMDR\<cleaned name> when present, is replaced by TDM. Examples:
                    ' ...\CMDR\<name>\DB\Cargo.db gives ...\TDM\Cargo.tdm, and ...\DB\Stars.db
                    ' gives ...\TDM\Stars.tdm.
                    If pathDB.Contains("\CMDR\" & cmdr) Then
                        pathDBTDM = Replace(Replace(pathDB, ".db", ".tdm"), "\CMDR\" & cmdr & "\DB\", "\TDM\")
                    Else
                        pathDBTDM = Replace(Replace(pathDB, ".db", ".tdm"), "\DB\", "\TDM\")
                    End If

                    IO.File.Copy(pathDBTDM, pathDB)

                    MsgBox("A restart of VELRELIN is required!" & vbCrLf & vbCrLf & "Exiting now...", vbOKOnly, "Database replaced")
                    Application.Exit()
                End If

            End If

            Return res

        Catch ex As Exception
            res = 999
            Dim lerrmsg As String = "Path: " & pathDB & vbCrLf & "Table Name: " & tableName & vbCrLf & "Max Bounds should be: " & maxBounds
            Debug_Errorlog(ex.ToString, lerrmsg)
        End Try

        Return res

    End Function

    ''' <summary>
    ''' Reuses a free market ID found by Query_FindEmptyMarketIDEntries and only takes the highest
    ''' existing ID plus 1 when that returns 0.
    ''' </summary>
    Public Function GetNewMarketID() As Integer

        GetNewMarketID = Query_FindEmptyMarketIDEntries()
        If GetNewMarketID = 0 Then GetNewMarketID = Query_FindMaxMarketIDEntry() + 1

    End Function


End Module
