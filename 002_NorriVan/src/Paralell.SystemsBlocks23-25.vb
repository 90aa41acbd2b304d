' Three workers, for blocks 23, 24 and 25, each turn one raw system record into flat output lines,
' and differ only in the block number. Each reads its input string from Files.ProcStrings and
' parses it with Newtonsoft.Json. It then pulls fields out of the parsed object's text through
' GetSystem, one key at a time. It adds one record per faction to Files.FactionArr and one system
' record to Files.SystemArr. Files.PP_Systems_BlockReady for the block is cleared on entry and set
' again on both exit paths. The power lookup reads the shared PowerStr list, so that list has to
' be filled before these workers run.
Imports Newtonsoft.Json

Partial Module Paralell


#Region "Threads"


#Region "System"

    ''' <summary>
    ''' Handles block 23. The input is read at index Block - 1 and the ready flag at index Block, so
    ''' this method reads ProcStrings(22) and writes SystemArr(22), FactionArr(22) and flag 23.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block23()

        Dim Block = 23
        ' The flag is lowered first so that a True value can only mean this call has finished with
        ' the block.
        Files.PP_Systems_BlockReady(Block) = False
        Dim JSON = Files.ProcStrings(Block - 1)
        ' A missing input string still counts as a finished block, so the flag is raised before
        ' the early exit.
        If IsNothing(JSON) Then
            Files.PP_Systems_BlockReady(Block) = True
            Exit Sub
        End If
        Dim data
        'data separation
        If JSON.Contains("id64") Then
            'Check for extra comma at end and remove:
            If Microsoft.VisualBasic.Right(JSON, 1) = "," Then
                ' Only one trailing comma is removed, so the string ends at the object's closing
                ' brace before it is parsed.
                JSON = Microsoft.VisualBasic.Left(JSON, Len(JSON) - 1)
            End If
            ' DeserializeObject(Of Object) gives a late-bound token, so the data("factions")
            ' lookup further down is resolved at run time.
            data = JsonConvert.DeserializeObject(Of Object)(JSON)

            Dim System_name As String = ""

            System_name = GetSystem("name"":", System_name, data.ToString, False)
            Dim id64 As String = "id64"
            Dim Tid64 As Int64 = 0
            ' Every field is looked up in data.ToString, the indented text of the whole parsed
            ' object, rather than through typed members.
            Tid64 = GetSystem(id64, Tid64, data.ToString)

            Dim Pos_X As Single = 0
            Dim Pos_Y As Single = 0
            Dim Pos_Z As Single = 0
            ' The result of TryCDec is a Decimal, with 0D as its fallback argument, and it is
            ' narrowed to Single when assigned.
            Pos_X = TryCDec(GetSystem("x""", Pos_X, data.ToString), 0D)
            Pos_Y = TryCDec(GetSystem("y""", Pos_Y, data.ToString), 0D)
            ' The text returned for z can end with a line break and the indented closing brace of
            ' its enclosing object, and both are stripped before conversion.
            Pos_Z = TryCDec(Replace(GetSystem("z""", Pos_Z, data.ToString), Environment.NewLine & "  }", ""), 0D)

            Dim SysAl As String = ""
            SysAl = GetSystem("allegiance"":", SysAl, data.ToString)
            Dim SysGOV As String = ""
            SysGOV = GetSystem("government"":", SysGOV, data.ToString)
            Dim SysEco As String = ""
            SysEco = GetSystem("economy"":", SysEco, data.ToString)
            'Eco fix
            If SysEco = "ul" Then
                SysEco = "None"
            End If
            Dim SysSec As String = ""
            SysSec = GetSystem("security"":", SysSec, data.ToString)
            Dim SysPop As Int64 = 0
            ' Val reads leading digits and gives 0 for empty or non-numeric text, and the Double
            ' it returns is then converted to Int64.
            SysPop = Val(GetSystem("population", SysPop, data.ToString))
            Dim LastUpdate As String = ""
            ' The key is searched with its quotes so it matches only the "date" key, and any
            ' quotes left in the value are removed before ConvertDate reads it.
            LastUpdate = Replace(GetSystem(Chr(34) & "date" & Chr(34) & ":", LastUpdate, data.ToString), Chr(34), "")
            'main state
            Dim SysState As String = ""
            SysState = GetSystem("state"":", SysState, data.ToString)
            'state fix
            If SysState = "ul" Then
                SysState = "None"
            End If
            ''controllingFaction
            Dim controllingFactionC As String = ""
            ' This takes only the controllingFaction fragment, up to the first "}," marker, so the
            ' name lookup on the next line finds the faction's name and not the system's.
            controllingFactionC = GetSystem("controllingFaction"":", controllingFactionC, data.ToString, True, "},")
            Dim SysCFAc As String = ""
            SysCFAc = GetSystem("name"":", SysCFAc, controllingFactionC)
            'factions
            Dim SysFactions As String = Chr(34) & "factions" & Chr(34) & ":[]"
            ' On a Newtonsoft object a missing key gives Nothing, so a record with no factions
            ' skips the loop and adds nothing to FactionArr.
            Dim arr = data("factions")
            If Not (IsNothing(arr)) Then
                SysFactions = "factions" & Chr(34) & ":["
                Dim LineAdd As String = ""
                ' Each faction becomes a record of the form
                ' "id64:name;state;government;influence;allegiance;oadate", keyed by the system's
                ' id64 so it can be joined back to its system.
                For Each item In arr
                    'Need to convert to JSON format only the brackets and comma
                    Dim Fname As String = ""
                    Fname = GetSystem("name"":", Fname, item.ToString)
                    Dim FState As String = ""
                    FState = GetSystem("state"":", FState, item.ToString)
                    Dim FGov As String = ""
                    FGov = GetSystem("government"":", FGov, item.ToString)
                    Dim FInf As Single = 0
                    FInf = TryCDec(GetSystem("influence", FInf, item.ToString), 0D)
                    Dim FAl As String = ""
                    FAl = GetSystem("allegiance"":", FAl, item.ToString)
                    Dim Last_Update As Int64 = 0
                    Last_Update = GetSystem("lastUpdate", Last_Update, item.ToString)
                    ' The Unix lastUpdate value is passed as a string, and the resulting Date is
                    ' stored as an OLE Automation serial number, which is a Double of days with a
                    ' fractional time.
                    Dim FacDate As Date = UnixToDateTime(CStr(Last_Update))
                    Dim FacDateTmp As Double = FacDate.ToOADate
                    ' An empty state is stored as the upper-case "NONE", unlike the system-level
                    ' "None" above.
                    If FState = "" Then FState = "NONE" ''fixer for rubbish data in source service.
                    ' For example, with id64 10, name "A", an empty state, government "G",
                    ' influence 0.25, allegiance "X" and a serial of 45000.5, the record is
                    ' "10:A;NONE;G;0.25;X;45000.5". CStr formats the influence and the serial with
                    ' the current culture.
                    LineAdd = CStr(Tid64) & ":" & Fname & ";" & FState & ";" & FGov & ";" & CStr(FInf) & ";" & FAl & ";" & CStr(FacDateTmp)
                    Files.FactionArr(Block - 1).Add(LineAdd)
                Next
                SysFactions = SysFactions & LineAdd & "]"
            End If
            ''powerplay
            Dim PwPS As String = ""
            ' The colon is part of the prefix, so id64 12 will not match a line for 123.
            Dim find = PowerStr.FindIndex(Function(PowerLine) PowerLine.StartsWith(CStr(Tid64) & ":")) 'Finds the index in the power string with the id64
            ' Only the text between the first and second colons is kept. A system with no entry in
            ' PowerStr gets an empty power string.
            If find <> -1 Then PwPS = PowerStr(find).Split(":")(1)

            Dim UT = ConvertDate(LastUpdate)
            Dim uconv = DateTimeToUnix(UT)
            ' Fix drops the time of day, so a serial of 45000.75 is written as the whole day
            ' 45000.
            Dim date_tmp As Double = Fix(UT.ToOADate)

            ' Population is written as a quoted string, while id64, the coordinates and the date
            ' are bare numbers. Coordinates use the invariant decimal point.
            Dim OutString As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & Tid64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & System_name & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & Pos_X.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & Pos_Y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & Pos_Z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & SysAl & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & SysGOV & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & SysEco & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & SysSec & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & SysPop.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & SysState & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & SysCFAc & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & PwPS & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & CStr(date_tmp) & "}"

            ' Exactly one system record is added for each input that contains "id64". Input
            ' without it adds nothing but is still marked ready.
            Files.SystemArr(Block - 1).Add(OutString)
        End If
        ' This is the only flag update on the parsed path, reached whether or not the input
        ' contained "id64".
        Files.PP_Systems_BlockReady(Block) = True
    End Sub
    ''' <summary>
    ''' Handles block 24 with the same steps as block 23. It reads ProcStrings(23), writes
    ''' SystemArr(23) and FactionArr(23), and uses ready flag 24.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block24()

        Dim Block = 24
        ' The flag is cleared on entry and raised again on both exits below.
        Files.PP_Systems_BlockReady(Block) = False
        Dim JSON = Files.ProcStrings(Block - 1)
        If IsNothing(JSON) Then
            Files.PP_Systems_BlockReady(Block) = True
            Exit Sub
        End If
        Dim data
        'data separation
        If JSON.Contains("id64") Then
            'Check for extra comma at end and remove:
            If Microsoft.VisualBasic.Right(JSON, 1) = "," Then
                ' The trailing comma is removed so that the deserializer sees a single object.
                JSON = Microsoft.VisualBasic.Left(JSON, Len(JSON) - 1)
            End If
            data = JsonConvert.DeserializeObject(Of Object)(JSON)

            Dim System_name As String = ""

            System_name = GetSystem("name"":", System_name, data.ToString, False)
            Dim id64 As String = "id64"
            Dim Tid64 As Int64 = 0
            Tid64 = GetSystem(id64, Tid64, data.ToString)

            Dim Pos_X As Single = 0
            Dim Pos_Y As Single = 0
            Dim Pos_Z As Single = 0
            Pos_X = TryCDec(GetSystem("x""", Pos_X, data.ToString), 0D)
            Pos_Y = TryCDec(GetSystem("y""", Pos_Y, data.ToString), 0D)
            ' Removes the indented closing brace that can follow the z value before TryCDec reads
            ' it.
            Pos_Z = TryCDec(Replace(GetSystem("z""", Pos_Z, data.ToString), Environment.NewLine & "  }", ""), 0D)

            Dim SysAl As String = ""
            SysAl = GetSystem("allegiance"":", SysAl, data.ToString)
            Dim SysGOV As String = ""
            SysGOV = GetSystem("government"":", SysGOV, data.ToString)
            Dim SysEco As String = ""
            SysEco = GetSystem("economy"":", SysEco, data.ToString)
            'Eco fix
            If SysEco = "ul" Then
                SysEco = "None"
            End If
            Dim SysSec As String = ""
            SysSec = GetSystem("security"":", SysSec, data.ToString)
            Dim SysPop As Int64 = 0
            SysPop = Val(GetSystem("population", SysPop, data.ToString))
            Dim LastUpdate As String = ""
            LastUpdate = Replace(GetSystem(Chr(34) & "date" & Chr(34) & ":", LastUpdate, data.ToString), Chr(34), "")
            'main state
            Dim SysState As String = ""
            SysState = GetSystem("state"":", SysState, data.ToString)
            'state fix
            If SysState = "ul" Then
                SysState = "None"
            End If
            ''controllingFaction
            Dim controllingFactionC As String = ""
            ' The fragment runs up to the first "}," after the controllingFaction key, and the
            ' name lookup on the next line is limited to it.
            controllingFactionC = GetSystem("controllingFaction"":", controllingFactionC, data.ToString, True, "},")
            Dim SysCFAc As String = ""
            SysCFAc = GetSystem("name"":", SysCFAc, controllingFactionC)
            'factions
            Dim SysFactions As String = Chr(34) & "factions" & Chr(34) & ":[]"
            Dim arr = data("factions")
            If Not (IsNothing(arr)) Then
                SysFactions = "factions" & Chr(34) & ":["
                Dim LineAdd As String = ""
                ' One faction record is added per array element, in the order of the source array.
                For Each item In arr
                    'Need to convert to JSON format only the brackets and comma
                    Dim Fname As String = ""
                    Fname = GetSystem("name"":", Fname, item.ToString)
                    Dim FState As String = ""
                    FState = GetSystem("state"":", FState, item.ToString)
                    Dim FGov As String = ""
                    FGov = GetSystem("government"":", FGov, item.ToString)
                    Dim FInf As Single = 0
                    FInf = TryCDec(GetSystem("influence", FInf, item.ToString), 0D)
                    Dim FAl As String = ""
                    FAl = GetSystem("allegiance"":", FAl, item.ToString)
                    Dim Last_Update As Int64 = 0
                    Last_Update = GetSystem("lastUpdate", Last_Update, item.ToString)
                    Dim FacDate As Date = UnixToDateTime(CStr(Last_Update))
                    Dim FacDateTmp As Double = FacDate.ToOADate
                    If FState = "" Then FState = "NONE" ''fixer for rubbish data in source service.
                    ' Uses the same semicolon layout as block 23, so readers of FactionArr can
                    ' treat all blocks alike.
                    LineAdd = CStr(Tid64) & ":" & Fname & ";" & FState & ";" & FGov & ";" & CStr(FInf) & ";" & FAl & ";" & CStr(FacDateTmp)
                    Files.FactionArr(Block - 1).Add(LineAdd)
                Next
                SysFactions = SysFactions & LineAdd & "]"
            End If
            ''powerplay
            Dim PwPS As String = ""
            ' Matches the PowerStr line that starts with this id64 followed by a colon.
            Dim find = PowerStr.FindIndex(Function(PowerLine) PowerLine.StartsWith(CStr(Tid64) & ":")) 'Finds the index in the power string with the id64
            If find <> -1 Then PwPS = PowerStr(find).Split(":")(1)

            Dim UT = ConvertDate(LastUpdate)
            Dim uconv = DateTimeToUnix(UT)
            ' Whole OLE Automation day number, with no time of day.
            Dim date_tmp As Double = Fix(UT.ToOADate)

            ' Same field order and quoting as block 23's record: population is quoted, while the
            ' coordinates use the invariant decimal point.
            Dim OutString As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & Tid64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & System_name & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & Pos_X.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & Pos_Y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & Pos_Z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & SysAl & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & SysGOV & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & SysEco & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & SysSec & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & SysPop.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & SysState & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & SysCFAc & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & PwPS & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & CStr(date_tmp) & "}"

            ' Written to the list at index Block - 1, which is 23 here.
            Files.SystemArr(Block - 1).Add(OutString)
        End If
        ' Raised here on both the parsed path and the path without "id64".
        Files.PP_Systems_BlockReady(Block) = True
    End Sub
    ''' <summary>
    ''' Handles block 25 the same way. It reads ProcStrings(24), writes SystemArr(24) and
    ''' FactionArr(24), and uses ready flag 25.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block25()

        Dim Block = 25
        Files.PP_Systems_BlockReady(Block) = False
        Dim JSON = Files.ProcStrings(Block - 1)
        ' Null input ends the call with the block marked ready and nothing written.
        If IsNothing(JSON) Then
            Files.PP_Systems_BlockReady(Block) = True
            Exit Sub
        End If
        Dim data
        'data separation
        If JSON.Contains("id64") Then
            'Check for extra comma at end and remove:
            If Microsoft.VisualBasic.Right(JSON, 1) = "," Then
                ' Only a single trailing comma is removed.
                JSON = Microsoft.VisualBasic.Left(JSON, Len(JSON) - 1)
            End If
            data = JsonConvert.DeserializeObject(Of Object)(JSON)

            Dim System_name As String = ""

            System_name = GetSystem("name"":", System_name, data.ToString, False)
            Dim id64 As String = "id64"
            Dim Tid64 As Int64 = 0
            Tid64 = GetSystem(id64, Tid64, data.ToString)

            Dim Pos_X As Single = 0
            Dim Pos_Y As Single = 0
            Dim Pos_Z As Single = 0
            Pos_X = TryCDec(GetSystem("x""", Pos_X, data.ToString), 0D)
            Pos_Y = TryCDec(GetSystem("y""", Pos_Y, data.ToString), 0D)
            ' The z value is cleaned of the trailing indented brace before conversion, as in the
            ' other blocks.
            Pos_Z = TryCDec(Replace(GetSystem("z""", Pos_Z, data.ToString), Environment.NewLine & "  }", ""), 0D)

            Dim SysAl As String = ""
            SysAl = GetSystem("allegiance"":", SysAl, data.ToString)
            Dim SysGOV As String = ""
            SysGOV = GetSystem("government"":", SysGOV, data.ToString)
            Dim SysEco As String = ""
            SysEco = GetSystem("economy"":", SysEco, data.ToString)
            'Eco fix
            If SysEco = "ul" Then
                SysEco = "None"
            End If
            Dim SysSec As String = ""
            SysSec = GetSystem("security"":", SysSec, data.ToString)
            Dim SysPop As Int64 = 0
            ' Val gives 0 for missing or non-numeric population text.
            SysPop = Val(GetSystem("population", SysPop, data.ToString))
            Dim LastUpdate As String = ""
            LastUpdate = Replace(GetSystem(Chr(34) & "date" & Chr(34) & ":", LastUpdate, data.ToString), Chr(34), "")
            'main state
            Dim SysState As String = ""
            SysState = GetSystem("state"":", SysState, data.ToString)
            'state fix
            If SysState = "ul" Then
                SysState = "None"
            End If
            ''controllingFaction
            Dim controllingFactionC As String = ""
            ' This restricts the following name search to the controllingFaction part of the text.
            controllingFactionC = GetSystem("controllingFaction"":", controllingFactionC, data.ToString, True, "},")
            Dim SysCFAc As String = ""
            SysCFAc = GetSystem("name"":", SysCFAc, controllingFactionC)
            'factions
            Dim SysFactions As String = Chr(34) & "factions" & Chr(34) & ":[]"
            ' With no factions key this is Nothing and no faction records are produced for the
            ' system.
            Dim arr = data("factions")
            If Not (IsNothing(arr)) Then
                SysFactions = "factions" & Chr(34) & ":["
                Dim LineAdd As String = ""
                For Each item In arr
                    'Need to convert to JSON format only the brackets and comma
                    Dim Fname As String = ""
                    Fname = GetSystem("name"":", Fname, item.ToString)
                    Dim FState As String = ""
                    FState = GetSystem("state"":", FState, item.ToString)
                    Dim FGov As String = ""
                    FGov = GetSystem("government"":", FGov, item.ToString)
                    Dim FInf As Single = 0
                    FInf = TryCDec(GetSystem("influence", FInf, item.ToString), 0D)
                    Dim FAl As String = ""
                    FAl = GetSystem("allegiance"":", FAl, item.ToString)
                    Dim Last_Update As Int64 = 0
                    Last_Update = GetSystem("lastUpdate", Last_Update, item.ToString)
                    Dim FacDate As Date = UnixToDateTime(CStr(Last_Update))
                    Dim FacDateTmp As Double = FacDate.ToOADate
                    If FState = "" Then FState = "NONE" ''fixer for rubbish data in source service.
                    ' Record layout is "id64:name;state;government;influence;allegiance;oadate".
                    LineAdd = CStr(Tid64) & ":" & Fname & ";" & FState & ";" & FGov & ";" & CStr(FInf) & ";" & FAl & ";" & CStr(FacDateTmp)
                    Files.FactionArr(Block - 1).Add(LineAdd)
                Next
                SysFactions = SysFactions & LineAdd & "]"
            End If
            ''powerplay
            Dim PwPS As String = ""
            Dim find = PowerStr.FindIndex(Function(PowerLine) PowerLine.StartsWith(CStr(Tid64) & ":")) 'Finds the index in the power string with the id64
            ' An id64 with no match in PowerStr leaves the power field empty in the output.
            If find <> -1 Then PwPS = PowerStr(find).Split(":")(1)

            Dim UT = ConvertDate(LastUpdate)
            Dim uconv = DateTimeToUnix(UT)
            ' Fix truncates the serial, so the output date is a day count without a time.
            Dim date_tmp As Double = Fix(UT.ToOADate)

            Dim OutString As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & Tid64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & System_name & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & Pos_X.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & Pos_Y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & Pos_Z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & SysAl & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & SysGOV & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & SysEco & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & SysSec & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & SysPop.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & SysState & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & SysCFAc & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & PwPS & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & CStr(date_tmp) & "}"

            ' One system line per input that contains "id64", stored at index 24.
            Files.SystemArr(Block - 1).Add(OutString)
        End If
        ' Setting the flag is the last step, so a True flag means this block's records have
        ' already been added.
        Files.PP_Systems_BlockReady(Block) = True
    End Sub
#End Region


#End Region

End Module
