' Turns one JSON system record into flat output strings for each of three slots, using
' module-level lists shared with the rest of the Paralell module. Each Block N sub reads
' ProcStrings(N-1), appends one system line to SystemArr(N-1) and one line per faction to
' FactionArr(N-1), and looks up the power name in PowerStr. It clears PP_Systems_BlockReady(N) on
' entry and sets it again on every exit path that finishes normally. The three subs have the same
' steps, and each touches only its own slot index.
Imports Newtonsoft.Json
Imports System.Data.SQLite


Partial Module Paralell

    ''' <summary>
    ''' Handles slot 28: the input is ProcStrings(28) and the outputs go to SystemArr(28) and
    ''' FactionArr(28), but the ready flag is index 29, one higher than the data slot.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block29()

        ' Cleared first so that code reading PP_Systems_BlockReady(29) sees False until this sub
        ' reaches one of its two exits.
        PP_Systems_BlockReady(29) = False

        Dim tmp As String
        tmp = ProcStrings(28)

        ' An empty slot has nothing to parse; the flag is raised at once so anything waiting on it
        ' is not held up.
        If IsNothing(tmp) Then
            PP_Systems_BlockReady(29) = True
            Exit Sub
        End If

        ' Text without "id64" adds nothing to either list, but control still falls through to the
        ' flag at the end.
        If tmp.Contains("id64") Then

            Dim obj As Object

            ' Drops one trailing comma so the text parses as a single object, for example
            ' {"id64":5},  becomes {"id64":5}.
            If Right(tmp, 1) = "," Then
                tmp = Left(tmp, Len(tmp) - 1)
            End If

            ' Every GetSystem call scans obj.ToString, which is Newtonsoft's indented text; only
            ' the factions lookup below indexes the parsed token directly.
            obj = JsonConvert.DeserializeObject(Of Object)(tmp)

            Dim systemName As String
            systemName = GetSystem("name"":", "", obj.ToString)


            Dim systemid64 As String
            Dim id64 As Long
            id64 = 0
            systemid64 = "id64"
            ' The parsed id64 is reused as the prefix of every faction record and as the key for
            ' the PowerStr lookup.
            id64 = GetSystem(systemid64, id64, obj.ToString)

            Dim x As Single
            Dim y As Single
            Dim z As Single

            Dim spaceIdentifier As String
            spaceIdentifier = "x"""
            x = 0.0
            x = TryCDec(GetSystem(spaceIdentifier, x, obj.ToString), 0.0)
            spaceIdentifier = "y"""
            y = 0.0
            y = TryCDec(GetSystem(spaceIdentifier, y, obj.ToString), 0.0)

            spaceIdentifier = "z"""
            z = 0.0
            ' In the indented text, the z value can run into a line break and the
            ' two-space-indented closing brace of its enclosing object, so that tail is removed
            ' before conversion.
            z = TryCDec(Replace(GetSystem(spaceIdentifier, z, obj.ToString), Environment.NewLine & "  }", ""), 0.0)

            Dim _allegiance As String
            _allegiance = GetSystem("allegiance"":", "", obj.ToString)

            Dim government As String
            government = GetSystem("government"":", "", obj.ToString)

            Dim economy As String
            economy = GetSystem("economy"":", "", obj.ToString)
            ' A raw value of "ul" is stored as "None"; state gets the same treatment below.
            If economy = "ul" Then
                economy = "None"
            End If

            Dim security As String
            security = GetSystem("security"":", "", obj.ToString)

            Dim _population As Long
            ' Val reads the leading number of the text, so "1200" gives 1200, and text with no
            ' leading digits gives 0.
            _population = Val(GetSystem("population", 0, obj.ToString()))

            Dim strsysDate As String
            ' Quote marks are removed so ConvertDate receives the bare date text.
            strsysDate = Replace(GetSystem("""date"":", "", obj.ToString), """", "")

            Dim state As String
            state = GetSystem("state"":", "", obj.ToString)
            If state = "ul" Then
                state = "None"
            End If

            Dim controllingFaction As String
            ' The top-level system name uses the same "name" key, so the faction name is searched
            ' only inside the controllingFaction text, which GetSystem is asked to cut at "},".
            controllingFaction = GetSystem("controllingFaction"":", "", obj.ToString, True, "},")
            Dim factionName As String
            factionName = GetSystem("name"":", "", controllingFaction)

            Dim factionsStr As String
            factionsStr = """factions"":[]"
            Dim factions As Object
            ' The JSON.NET indexer returns Nothing for a missing key, so a system without a
            ' factions array adds no rows to FactionArr.
            factions = obj("factions")
            If Not IsNothing(factions) Then

                factionsStr = "factions"":["
                Dim NewFaction As String
                NewFaction = ""
                For Each item In factions
                    Dim facName As String
                    facName = GetSystem("name"":", "", item.ToString)

                    Dim facState As String
                    facState = GetSystem("state"":", "", item.ToString)

                    Dim facGoverment As String
                    facGoverment = GetSystem("government"":", "", item.ToString)

                    Dim facInfluence As Single
                    facInfluence = 0.0
                    facInfluence = TryCDec(GetSystem("influence", facInfluence, item.ToString), 0.0)

                    Dim facAllegiance As String
                    facAllegiance = GetSystem("allegiance"":", "", item.ToString)

                    Dim facLastupdate As Long

                    facLastupdate = 0L
                    facLastupdate = GetSystem("lastUpdate", facLastupdate, item.ToString)
                    ' lastUpdate is read as Unix time and stored as an OLE Automation day count,
                    ' fraction included, to match the date form used for systems.
                    Dim _testDAteTime As DateTime = UnixToDateTime(facLastupdate)
                    Dim _FactionLastup As Double = _testDAteTime.ToOADate

                    ' An empty faction state becomes "NONE" in upper case, unlike the "None" used
                    ' for system state and economy.
                    If facState = "" Then
                        facState = "NONE"
                    End If

                    ' Builds id64:name;state;government;influence;allegiance;lastupdate, for
                    ' example 42:Alpha;NONE;Democracy;0.25;Federation;45000.5. Influence and the
                    ' day count are joined with the current culture's number format, not the
                    ' invariant one.
                    NewFaction = CStr(id64) & ":" & facName & ";" & facState & ";" & facGoverment & ";" & facInfluence & ";" & facAllegiance & ";" & _FactionLastup
                    FactionArr(28).Add(NewFaction)

                Next
                factionsStr = factionsStr & NewFaction & "]"

            End If

            Dim powerstring As String
            powerstring = ""

            Dim powerfound As Integer

            ' Matching on id64 plus a colon keeps system 12 from picking up an entry that begins
            ' "123:".
            powerfound = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If powerfound <> -1 Then
                Dim SplitPowerString() As String
                ' Only the text between the first and second colon is kept as the power name.
                SplitPowerString = PowerStr(powerfound).Split(CChar(":"))
                powerstring = SplitPowerString(1)
            End If

            Dim _Date As DateTime = ConvertDate(strsysDate)
            Dim datelong = DateTimeToUnix(_Date)
            Dim _CMDR_SystemDate As Double = _Date.ToOADate
            ' Fix drops the time of day, so a day count of 45000.75 is stored as 45000.
            _CMDR_SystemDate = Fix(_CMDR_SystemDate)


            Dim firstadd As String
            ' Coordinates use the invariant culture so 12.5 is always written with a point.
            ' Population is written as a quoted string, while id64 and the whole-day date are
            ' written as bare numbers.
            firstadd = "{""id64"":" & id64 & ",""name"":""" & systemName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & _allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & _population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & factionName & """,""power"":""" & powerstring & """,""date"":" & _CMDR_SystemDate & "}"

            SystemArr(28).Add(firstadd)

        End If
        ' Reached both after a successful parse and when the text had no id64.
        PP_Systems_BlockReady(29) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block29 for the next slot: input ProcStrings(29), outputs SystemArr(29) and
    ''' FactionArr(29), ready flag index 30.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block30()

        PP_Systems_BlockReady(30) = False

        Dim tmp As String
        ' Index 29 here pairs with flag 30; changing one index without the others would mix up the
        ' slots.
        tmp = ProcStrings(29)

        If IsNothing(tmp) Then
            PP_Systems_BlockReady(30) = True
            Exit Sub
        End If

        If tmp.Contains("id64") Then

            Dim obj As Object

            If Right(tmp, 1) = "," Then
                tmp = Left(tmp, Len(tmp) - 1)
            End If

            obj = JsonConvert.DeserializeObject(Of Object)(tmp)

            Dim systemName As String
            systemName = GetSystem("name"":", "", obj.ToString)


            Dim systemid64 As String
            Dim id64 As Long
            id64 = 0
            systemid64 = "id64"
            ' Starts from 0, which is also what GetSystem is given as its default for this key.
            id64 = GetSystem(systemid64, id64, obj.ToString)

            Dim x As Single
            Dim y As Single
            Dim z As Single

            Dim spaceIdentifier As String
            spaceIdentifier = "x"""
            x = 0.0
            x = TryCDec(GetSystem(spaceIdentifier, x, obj.ToString), 0.0)
            spaceIdentifier = "y"""
            y = 0.0
            y = TryCDec(GetSystem(spaceIdentifier, y, obj.ToString), 0.0)

            spaceIdentifier = "z"""
            z = 0.0
            ' Only z is cleaned of the closing brace line; x and y are converted as GetSystem
            ' returns them.
            z = TryCDec(Replace(GetSystem(spaceIdentifier, z, obj.ToString), Environment.NewLine & "  }", ""), 0.0)

            Dim _allegiance As String
            _allegiance = GetSystem("allegiance"":", "", obj.ToString)

            Dim government As String
            government = GetSystem("government"":", "", obj.ToString)

            Dim economy As String
            economy = GetSystem("economy"":", "", obj.ToString)
            If economy = "ul" Then
                economy = "None"
            End If

            Dim security As String
            security = GetSystem("security"":", "", obj.ToString)

            Dim _population As Long
            _population = Val(GetSystem("population", 0, obj.ToString()))

            Dim strsysDate As String
            strsysDate = Replace(GetSystem("""date"":", "", obj.ToString), """", "")

            Dim state As String
            state = GetSystem("state"":", "", obj.ToString)
            If state = "ul" Then
                state = "None"
            End If

            Dim controllingFaction As String
            ' The True flag and "}," terminator are passed only here, to bound the
            ' controllingFaction section.
            controllingFaction = GetSystem("controllingFaction"":", "", obj.ToString, True, "},")
            Dim factionName As String
            factionName = GetSystem("name"":", "", controllingFaction)

            Dim factionsStr As String
            factionsStr = """factions"":[]"
            Dim factions As Object
            ' Each element of the factions array is visited once, and its own ToString text is
            ' what the faction lookups scan.
            factions = obj("factions")
            If Not IsNothing(factions) Then

                factionsStr = "factions"":["
                Dim NewFaction As String
                NewFaction = ""
                For Each item In factions
                    Dim facName As String
                    facName = GetSystem("name"":", "", item.ToString)

                    Dim facState As String
                    facState = GetSystem("state"":", "", item.ToString)

                    Dim facGoverment As String
                    facGoverment = GetSystem("government"":", "", item.ToString)

                    Dim facInfluence As Single
                    facInfluence = 0.0
                    facInfluence = TryCDec(GetSystem("influence", facInfluence, item.ToString), 0.0)

                    Dim facAllegiance As String
                    facAllegiance = GetSystem("allegiance"":", "", item.ToString)

                    Dim facLastupdate As Long

                    facLastupdate = 0L
                    facLastupdate = GetSystem("lastUpdate", facLastupdate, item.ToString)
                    Dim _testDAteTime As DateTime = UnixToDateTime(facLastupdate)
                    Dim _FactionLastup As Double = _testDAteTime.ToOADate

                    If facState = "" Then
                        facState = "NONE"
                    End If

                    ' Records for this slot go to FactionArr(29), each prefixed with the system's
                    ' id64 so they can be joined back to the system line.
                    NewFaction = CStr(id64) & ":" & facName & ";" & facState & ";" & facGoverment & ";" & facInfluence & ";" & facAllegiance & ";" & _FactionLastup
                    FactionArr(29).Add(NewFaction)

                Next
                factionsStr = factionsStr & NewFaction & "]"

            End If

            Dim powerstring As String
            powerstring = ""

            Dim powerfound As Integer

            ' PowerStr is only read here; the first matching entry wins if several share the
            ' prefix.
            powerfound = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If powerfound <> -1 Then
                Dim SplitPowerString() As String
                SplitPowerString = PowerStr(powerfound).Split(CChar(":"))
                powerstring = SplitPowerString(1)
            End If

            Dim _Date As DateTime = ConvertDate(strsysDate)
            Dim datelong = DateTimeToUnix(_Date)
            Dim _CMDR_SystemDate As Double = _Date.ToOADate
            ' The system date is kept as whole days, while faction lastupdate values keep their
            ' fraction.
            _CMDR_SystemDate = Fix(_CMDR_SystemDate)


            Dim firstadd As String
            ' The field order here matches Block29 and Block31, so lines from every slot have the
            ' same layout.
            firstadd = "{""id64"":" & id64 & ",""name"":""" & systemName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & _allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & _population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & factionName & """,""power"":""" & powerstring & """,""date"":" & _CMDR_SystemDate & "}"

            SystemArr(29).Add(firstadd)

        End If
        ' Raised last, after SystemArr(29) has received its line.
        PP_Systems_BlockReady(30) = True
    End Sub

    ''' <summary>
    ''' Third copy of the routine: input ProcStrings(30), outputs SystemArr(30) and FactionArr(30),
    ''' ready flag index 31.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block31()

        PP_Systems_BlockReady(31) = False

        Dim tmp As String
        ' A slot left as Nothing takes the early exit below, with the flag set to True.
        tmp = ProcStrings(30)

        If IsNothing(tmp) Then
            PP_Systems_BlockReady(31) = True
            Exit Sub
        End If

        If tmp.Contains("id64") Then

            Dim obj As Object

            ' Right and Left count characters, so exactly one trailing comma is removed; a comma
            ' followed by whitespace stays.
            If Right(tmp, 1) = "," Then
                tmp = Left(tmp, Len(tmp) - 1)
            End If

            obj = JsonConvert.DeserializeObject(Of Object)(tmp)

            Dim systemName As String
            systemName = GetSystem("name"":", "", obj.ToString)


            Dim systemid64 As String
            Dim id64 As Long
            id64 = 0
            systemid64 = "id64"
            ' A record whose id64 cannot be read keeps 0, and its factions would then carry the
            ' prefix "0:".
            id64 = GetSystem(systemid64, id64, obj.ToString)

            Dim x As Single
            Dim y As Single
            Dim z As Single

            Dim spaceIdentifier As String
            spaceIdentifier = "x"""
            x = 0.0
            x = TryCDec(GetSystem(spaceIdentifier, x, obj.ToString), 0.0)
            spaceIdentifier = "y"""
            y = 0.0
            y = TryCDec(GetSystem(spaceIdentifier, y, obj.ToString), 0.0)

            spaceIdentifier = "z"""
            z = 0.0
            ' The replacement string uses Environment.NewLine, so it matches the line breaks
            ' Newtonsoft writes on the running platform.
            z = TryCDec(Replace(GetSystem(spaceIdentifier, z, obj.ToString), Environment.NewLine & "  }", ""), 0.0)

            Dim _allegiance As String
            _allegiance = GetSystem("allegiance"":", "", obj.ToString)

            Dim government As String
            government = GetSystem("government"":", "", obj.ToString)

            Dim economy As String
            economy = GetSystem("economy"":", "", obj.ToString)
            If economy = "ul" Then
                economy = "None"
            End If

            Dim security As String
            security = GetSystem("security"":", "", obj.ToString)

            Dim _population As Long
            _population = Val(GetSystem("population", 0, obj.ToString()))

            Dim strsysDate As String
            strsysDate = Replace(GetSystem("""date"":", "", obj.ToString), """", "")

            Dim state As String
            state = GetSystem("state"":", "", obj.ToString)
            If state = "ul" Then
                state = "None"
            End If

            Dim controllingFaction As String
            ' If no controllingFaction section is found, the name lookup runs on whatever
            ' GetSystem returned, and the output field holds that result.
            controllingFaction = GetSystem("controllingFaction"":", "", obj.ToString, True, "},")
            Dim factionName As String
            factionName = GetSystem("name"":", "", controllingFaction)

            Dim factionsStr As String
            factionsStr = """factions"":[]"
            Dim factions As Object
            factions = obj("factions")
            If Not IsNothing(factions) Then

                factionsStr = "factions"":["
                Dim NewFaction As String
                NewFaction = ""
                For Each item In factions
                    Dim facName As String
                    facName = GetSystem("name"":", "", item.ToString)

                    Dim facState As String
                    facState = GetSystem("state"":", "", item.ToString)

                    Dim facGoverment As String
                    facGoverment = GetSystem("government"":", "", item.ToString)

                    Dim facInfluence As Single
                    facInfluence = 0.0
                    ' TryCDec receives 0.0 as its second argument and the result is stored as a
                    ' Single.
                    facInfluence = TryCDec(GetSystem("influence", facInfluence, item.ToString), 0.0)

                    Dim facAllegiance As String
                    facAllegiance = GetSystem("allegiance"":", "", item.ToString)

                    Dim facLastupdate As Long

                    facLastupdate = 0L
                    facLastupdate = GetSystem("lastUpdate", facLastupdate, item.ToString)
                    Dim _testDAteTime As DateTime = UnixToDateTime(facLastupdate)
                    Dim _FactionLastup As Double = _testDAteTime.ToOADate

                    If facState = "" Then
                        facState = "NONE"
                    End If

                    ' facState has already been set to "NONE" if it was empty, so no record has an
                    ' empty second field.
                    NewFaction = CStr(id64) & ":" & facName & ";" & facState & ";" & facGoverment & ";" & facInfluence & ";" & facAllegiance & ";" & _FactionLastup
                    FactionArr(30).Add(NewFaction)

                Next
                factionsStr = factionsStr & NewFaction & "]"

            End If

            Dim powerstring As String
            powerstring = ""

            Dim powerfound As Integer

            ' An id64 with no PowerStr entry leaves powerstring empty, which is written as
            ' "power":"".
            powerfound = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If powerfound <> -1 Then
                Dim SplitPowerString() As String
                SplitPowerString = PowerStr(powerfound).Split(CChar(":"))
                powerstring = SplitPowerString(1)
            End If

            Dim _Date As DateTime = ConvertDate(strsysDate)
            Dim datelong = DateTimeToUnix(_Date)
            Dim _CMDR_SystemDate As Double = _Date.ToOADate
            ' The datelong value from DateTimeToUnix is not part of the output line; only the
            ' truncated OLE date is written.
            _CMDR_SystemDate = Fix(_CMDR_SystemDate)


            Dim firstadd As String
            ' Text fields are placed between quote marks exactly as returned, and numbers go in as
            ' bare values.
            firstadd = "{""id64"":" & id64 & ",""name"":""" & systemName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & _allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & _population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & factionName & """,""power"":""" & powerstring & """,""date"":" & _CMDR_SystemDate & "}"

            SystemArr(30).Add(firstadd)

        End If
        ' The flag is the last thing set, so when index 31 reads True, this slot's lists have
        ' received everything this call adds.
        PP_Systems_BlockReady(31) = True
    End Sub

End Module
