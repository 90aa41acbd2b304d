' Three near-identical routines each turn one raw system listing into flat records and differ only
' in their block number. Block n reads its text from ProcStrings(n - 1) and parses it with
' Newtonsoft.Json. It pulls fields out of the parsed text through GetSystem, then appends one
' semicolon-separated record per faction to FactionArr(n - 1) and one JSON-style system record to
' SystemArr(n - 1). The shared PowerStr list is only searched, never changed.
' PP_Systems_BlockReady(n) is indexed by n itself rather than n - 1; it is cleared on entry and
' set again at each normal exit, so it reads False while a block is working.
Partial Module Paralell
    Public Sub C32_ExtractSystems_Block20()
        ' ThreadID selects the ready flag at index 20 but the input and output lists at index 19,
        ' so changing it moves the routine to a different pair of slots.
        Dim ThreadID = 20

        PP_Systems_BlockReady(ThreadID) = False

        Dim JsonString As String = ProcStrings(ThreadID - 1)

        ' A missing input string still sets the flag back to True, so an empty slot reports ready
        ' without adding anything to either list.
        If IsNothing(JsonString) Then
            PP_Systems_BlockReady(ThreadID) = True
            Exit Sub
        End If

        ' Text without "id64" adds nothing and only falls through to the final flag. For a system,
        ' a single trailing comma is trimmed so that "{...}," parses as one object "{...}".
        If JsonString.Contains("id64") Then
            '< - This is one system listing - >
            If Right(JsonString, 1) = "," Then JsonString = Left(JsonString, Len(JsonString) - 1)
            '< - This is a system - >

            Dim System = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JsonString)

            ' The "name": key is searched three times in this routine: here in the whole system
            ' text, below in the controlling faction text, and again in each faction's text. Which
            ' name comes back depends on the text that is passed in.
            Dim name As String = GetSystem("name"":", "", System.ToString, False, "")
            ' id64 is passed as its own default argument while it is still zero, as x, y, z and
            ' population are on the following lines.
            Dim id64 As Long = GetSystem("id64", id64, System.ToString, False, "")
            ' Each coordinate goes through TryCDec with 0 as the second argument and is then
            ' narrowed to Single, which keeps about seven significant digits.
            Dim x As Single = Convert.ToSingle(TryCDec(GetSystem("x""", x, System.ToString, False, ""), 0))
            Dim y As Single = Convert.ToSingle(TryCDec(GetSystem("y""", y, System.ToString, False, ""), 0))
            ' The text for z can end with the newline and two-space closing brace of the indented
            ' text that ToString produces, so that tail is removed before conversion.
            Dim z As Single = Convert.ToSingle(TryCDec(Replace(GetSystem("z""", z, System.ToString, False, ""), Environment.NewLine & "  }", ""), 0))
            Dim allegiance As String = GetSystem("allegiance"":", "", System.ToString, False, "")
            Dim government As String = GetSystem("government"":", "", System.ToString, False, "")
            Dim economy As String = GetSystem("economy"":", "", System.ToString, False, "")
            ' Only the exact value "ul" is mapped to "None", for economy here and for state below;
            ' an empty faction state becomes "NONE" in capitals instead.
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security"":", "", System.ToString, False, "")
            ' Val reads the leading digits and gives 0 when there are none, so "12345," becomes
            ' 12345 and text with no number becomes 0 before the Long conversion.
            Dim population As Long = Val(GetSystem("population", population, System.ToString, False, ""))
            Dim timestamp As String = Replace(GetSystem("""date"":", "", System.ToString, False, ""), """", "")
            Dim state As String = GetSystem("state"":", "", System.ToString, False, "")
            If state = "ul" Then state = "None"
            ' Unlike the other calls, this one passes True and "}," to GetSystem, and the next
            ' line searches only its result for "name":. The controlling faction's name therefore
            ' comes from that narrower text.
            Dim controllingFaction As String = GetSystem("controllingFaction"":", "", System.ToString, True, "},")
            Dim controllingFactionName As String = GetSystem("name"":", "", controllingFaction, False, "")
            '< CONTROLLING FACTION -

            Dim FactionStr As String = """factions"":[]" '< -Just in case we don't have a faction!

            ' Indexing the late-bound parsed object by a key it lacks gives Nothing, which skips
            ' the whole faction loop.
            Dim FactionArrays As Object = System("factions")
            If Not IsNothing(FactionArrays) Then
                FactionStr = "factions"":["

                Dim LastFaction As String = ""
                ' Each faction adds its own record, so a system with four factions adds four lines
                ' to FactionArr(19), all prefixed with the same id64.
                For Each factionobject In FactionArrays
                    Dim curname As String = GetSystem("name"":", "", factionobject.ToString, False, "")
                    Dim curstate As String = GetSystem("state"":", "", factionobject.ToString, False, "")
                    Dim curgovernment As String = GetSystem("government"":", "", factionobject.ToString, False, "")
                    Dim curinfluence As Single = Convert.ToSingle(TryCDec(GetSystem("influence", 0F, factionobject.ToString, False, ""), 0))
                    Dim curallegiance As String = GetSystem("allegiance"":", "", factionobject.ToString, False, "")
                    Dim LastUpdate As Long = GetSystem("lastUpdate", 0L, factionobject.ToString, False, "")
                    Dim DateOBJ As DateTime = UnixToDateTime(LastUpdate)
                    ' ToOADate gives a Double whose whole part counts days and whose fraction is
                    ' the time of day, so an update at noon ends in .5.
                    Dim LastUpdateVB As Double = DateOBJ.ToOADate
                    If curstate = "" Then curstate = "NONE" '< THANKS FRONTIER'

                    ' The layout is id64:name;state;government;influence;allegiance;date, for
                    ' example 12:Alpha;Boom;Democracy;0.25;Federation;45000.5. Here influence and
                    ' date become text in the current culture, whereas the coordinates in the
                    ' system record use the invariant culture.
                    LastFaction = id64 & ":" & curname & ";" & curstate & ";" & curgovernment & ";" & curinfluence & ";" & curallegiance & ";" & LastUpdateVB

                    FactionArr(ThreadID - 1).Add(LastFaction)
                Next
                FactionStr += LastFaction & "]"
            End If

            Dim tpower As String = ""
            ' This finds the first PowerStr entry that starts with the id64 and a colon. The power
            ' is the text between the first and second colon. tpower stays "" when no entry
            ' matches.
            Dim psearch = PowerStr.FindIndex(Function(item As String) item.StartsWith(id64 & ":"))
            If psearch <> -1 Then tpower = PowerStr(psearch).Split(":")(1)
            Dim TimeOBJ As DateTime = ConvertDate(timestamp)
            DateTimeToUnix(TimeOBJ)

            ' Fix drops the fraction, so the system record keeps only the day: 45000.75 becomes
            ' 45000. Faction records keep the time of day.
            Dim TimeVB As Double = Fix(TimeOBJ.ToOADate) '< - CONVERT DATE

            ' Coordinates are written as bare numbers in the invariant format and the date as a
            ' bare number, while population is written as a quoted string.
            Dim SystemStr As String = "{""id64"":" & id64 & ",""name"":""" & name & """,""x"":" & x.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & controllingFactionName & """,""power"":""" & tpower & """,""date"":" & TimeVB & "}"
            ' A listing that reaches this point adds exactly one system record, after every field
            ' has been built.
            SystemArr(ThreadID - 1).Add(SystemStr)
        End If

        ' This is reached for both system and non-system text and marks slot 20 ready again.
        PP_Systems_BlockReady(ThreadID) = True
    End Sub

    Public Sub C32_ExtractSystems_Block21()
        Dim ThreadID = 21

        PP_Systems_BlockReady(ThreadID) = False

        ' The input is read once at entry, so ProcStrings(20) must already hold the listing before
        ' this routine starts.
        Dim JsonString As String = ProcStrings(ThreadID - 1)

        If IsNothing(JsonString) Then
            PP_Systems_BlockReady(ThreadID) = True
            Exit Sub
        End If

        If JsonString.Contains("id64") Then
            '< - This is one system listing - >
            If Right(JsonString, 1) = "," Then JsonString = Left(JsonString, Len(JsonString) - 1)
            '< - This is a system - >

            Dim System = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JsonString)

            Dim name As String = GetSystem("name"":", "", System.ToString, False, "")
            Dim id64 As Long = GetSystem("id64", id64, System.ToString, False, "")
            Dim x As Single = Convert.ToSingle(TryCDec(GetSystem("x""", x, System.ToString, False, ""), 0))
            Dim y As Single = Convert.ToSingle(TryCDec(GetSystem("y""", y, System.ToString, False, ""), 0))
            Dim z As Single = Convert.ToSingle(TryCDec(Replace(GetSystem("z""", z, System.ToString, False, ""), Environment.NewLine & "  }", ""), 0))
            Dim allegiance As String = GetSystem("allegiance"":", "", System.ToString, False, "")
            Dim government As String = GetSystem("government"":", "", System.ToString, False, "")
            Dim economy As String = GetSystem("economy"":", "", System.ToString, False, "")
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security"":", "", System.ToString, False, "")
            ' Val returns a Double that is implicitly converted to Long here, so any fractional
            ' part does not survive.
            Dim population As Long = Val(GetSystem("population", population, System.ToString, False, ""))
            Dim timestamp As String = Replace(GetSystem("""date"":", "", System.ToString, False, ""), """", "")
            Dim state As String = GetSystem("state"":", "", System.ToString, False, "")
            If state = "ul" Then state = "None"
            Dim controllingFaction As String = GetSystem("controllingFaction"":", "", System.ToString, True, "},")
            ' If GetSystem returns its "" default for the controlling faction, this search runs on
            ' empty text and the record gets "controllingFaction":"".
            Dim controllingFactionName As String = GetSystem("name"":", "", controllingFaction, False, "")
            '< CONTROLLING FACTION -

            Dim FactionStr As String = """factions"":[]" '< -Just in case we don't have a faction!

            Dim FactionArrays As Object = System("factions")
            If Not IsNothing(FactionArrays) Then
                FactionStr = "factions"":["

                Dim LastFaction As String = ""
                ' For Each walks the factions token one array element at a time, and
                ' factionobject.ToString gives that element's text for the searches below.
                For Each factionobject In FactionArrays
                    Dim curname As String = GetSystem("name"":", "", factionobject.ToString, False, "")
                    Dim curstate As String = GetSystem("state"":", "", factionobject.ToString, False, "")
                    Dim curgovernment As String = GetSystem("government"":", "", factionobject.ToString, False, "")
                    Dim curinfluence As Single = Convert.ToSingle(TryCDec(GetSystem("influence", 0F, factionobject.ToString, False, ""), 0))
                    Dim curallegiance As String = GetSystem("allegiance"":", "", factionobject.ToString, False, "")
                    ' The 0L default means a faction with no lastUpdate passes 0 to
                    ' UnixToDateTime.
                    Dim LastUpdate As Long = GetSystem("lastUpdate", 0L, factionobject.ToString, False, "")
                    Dim DateOBJ As DateTime = UnixToDateTime(LastUpdate)
                    Dim LastUpdateVB As Double = DateOBJ.ToOADate
                    ' Only an empty state is changed here; unlike the system state, the value "ul"
                    ' is not mapped.
                    If curstate = "" Then curstate = "NONE" '< THANKS FRONTIER'

                    LastFaction = id64 & ":" & curname & ";" & curstate & ";" & curgovernment & ";" & curinfluence & ";" & curallegiance & ";" & LastUpdateVB

                    FactionArr(ThreadID - 1).Add(LastFaction)
                Next
                FactionStr += LastFaction & "]"
            End If

            Dim tpower As String = ""
            ' The colon in the prefix keeps id64 12 from matching an entry for 123, because
            ' "123:..." does not start with "12:". FindIndex scans PowerStr from the start for
            ' every system, so each lookup takes longer as the list grows.
            Dim psearch = PowerStr.FindIndex(Function(item As String) item.StartsWith(id64 & ":"))
            If psearch <> -1 Then tpower = PowerStr(psearch).Split(":")(1)
            Dim TimeOBJ As DateTime = ConvertDate(timestamp)
            DateTimeToUnix(TimeOBJ)

            Dim TimeVB As Double = Fix(TimeOBJ.ToOADate) '< - CONVERT DATE

            ' If no power entry matched, tpower stays empty and the record carries "power":"".
            Dim SystemStr As String = "{""id64"":" & id64 & ",""name"":""" & name & """,""x"":" & x.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & controllingFactionName & """,""power"":""" & tpower & """,""date"":" & TimeVB & "}"
            SystemArr(ThreadID - 1).Add(SystemStr)
        End If

        ' The flag for slot 21 is set only here and at the early exit for a missing string.
        PP_Systems_BlockReady(ThreadID) = True
    End Sub

    Public Sub C32_ExtractSystems_Block22()
        Dim ThreadID = 22

        ' Clearing the flag first means a reader sees False for slot 22 from entry until one of
        ' the two exits below.
        PP_Systems_BlockReady(ThreadID) = False

        Dim JsonString As String = ProcStrings(ThreadID - 1)

        ' A Nothing slot is the only input that returns before the "id64" test.
        If IsNothing(JsonString) Then
            PP_Systems_BlockReady(ThreadID) = True
            Exit Sub
        End If

        If JsonString.Contains("id64") Then
            '< - This is one system listing - >
            If Right(JsonString, 1) = "," Then JsonString = Left(JsonString, Len(JsonString) - 1)
            '< - This is a system - >

            Dim System = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JsonString)

            Dim name As String = GetSystem("name"":", "", System.ToString, False, "")
            ' id64 is concatenated straight into the faction records, the power prefix and the
            ' system record, so a zero here gives every one of them the same 0 key.
            Dim id64 As Long = GetSystem("id64", id64, System.ToString, False, "")
            Dim x As Single = Convert.ToSingle(TryCDec(GetSystem("x""", x, System.ToString, False, ""), 0))
            Dim y As Single = Convert.ToSingle(TryCDec(GetSystem("y""", y, System.ToString, False, ""), 0))
            Dim z As Single = Convert.ToSingle(TryCDec(Replace(GetSystem("z""", z, System.ToString, False, ""), Environment.NewLine & "  }", ""), 0))
            Dim allegiance As String = GetSystem("allegiance"":", "", System.ToString, False, "")
            Dim government As String = GetSystem("government"":", "", System.ToString, False, "")
            Dim economy As String = GetSystem("economy"":", "", System.ToString, False, "")
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security"":", "", System.ToString, False, "")
            Dim population As Long = Val(GetSystem("population", population, System.ToString, False, ""))
            Dim timestamp As String = Replace(GetSystem("""date"":", "", System.ToString, False, ""), """", "")
            Dim state As String = GetSystem("state"":", "", System.ToString, False, "")
            If state = "ul" Then state = "None"
            Dim controllingFaction As String = GetSystem("controllingFaction"":", "", System.ToString, True, "},")
            ' This name search sees only the text returned for the controlling faction, not the
            ' faction list that follows it.
            Dim controllingFactionName As String = GetSystem("name"":", "", controllingFaction, False, "")
            '< CONTROLLING FACTION -

            Dim FactionStr As String = """factions"":[]" '< -Just in case we don't have a faction!

            ' When "factions" is present but empty, the loop runs zero times and FactionArr(21)
            ' gets nothing for this system.
            Dim FactionArrays As Object = System("factions")
            If Not IsNothing(FactionArrays) Then
                FactionStr = "factions"":["

                Dim LastFaction As String = ""
                For Each factionobject In FactionArrays
                    Dim curname As String = GetSystem("name"":", "", factionobject.ToString, False, "")
                    Dim curstate As String = GetSystem("state"":", "", factionobject.ToString, False, "")
                    Dim curgovernment As String = GetSystem("government"":", "", factionobject.ToString, False, "")
                    Dim curinfluence As Single = Convert.ToSingle(TryCDec(GetSystem("influence", 0F, factionobject.ToString, False, ""), 0))
                    Dim curallegiance As String = GetSystem("allegiance"":", "", factionobject.ToString, False, "")
                    ' The epoch value goes through UnixToDateTime and then ToOADate, so FactionArr
                    ' stores days as a Double rather than seconds.
                    Dim LastUpdate As Long = GetSystem("lastUpdate", 0L, factionobject.ToString, False, "")
                    Dim DateOBJ As DateTime = UnixToDateTime(LastUpdate)
                    Dim LastUpdateVB As Double = DateOBJ.ToOADate
                    If curstate = "" Then curstate = "NONE" '< THANKS FRONTIER'

                    LastFaction = id64 & ":" & curname & ";" & curstate & ";" & curgovernment & ";" & curinfluence & ";" & curallegiance & ";" & LastUpdateVB

                    ' Records for every block in this file go to FactionArr slots 19 to 21, one
                    ' slot per routine.
                    FactionArr(ThreadID - 1).Add(LastFaction)
                Next
                FactionStr += LastFaction & "]"
            End If

            Dim tpower As String = ""
            Dim psearch = PowerStr.FindIndex(Function(item As String) item.StartsWith(id64 & ":"))
            ' When several PowerStr entries share the prefix, only the first one found is used.
            If psearch <> -1 Then tpower = PowerStr(psearch).Split(":")(1)
            Dim TimeOBJ As DateTime = ConvertDate(timestamp)
            ' ConvertDate is applied to the date text after its quotes are removed, and the
            ' resulting DateTime feeds TimeVB.
            DateTimeToUnix(TimeOBJ)

            Dim TimeVB As Double = Fix(TimeOBJ.ToOADate) '< - CONVERT DATE

            Dim SystemStr As String = "{""id64"":" & id64 & ",""name"":""" & name & """,""x"":" & x.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & controllingFactionName & """,""power"":""" & tpower & """,""date"":" & TimeVB & "}"
            ' SystemArr(21) grows by one string per system listing that this routine handles.
            SystemArr(ThreadID - 1).Add(SystemStr)
        End If

        ' The final flag is set only after both the faction and system records have been appended.
        PP_Systems_BlockReady(ThreadID) = True
    End Sub

End Module
