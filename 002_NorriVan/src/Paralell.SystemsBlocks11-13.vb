' Turns raw system records into flat output for slots 11, 12 and 13 through three routines that
' differ only in the slot number ac. Each routine reads one string from ProcStrings. It parses the
' string as JSON and pulls fields out with GetSystem. It adds one "id64:..." row per faction to
' FactionArr and one rebuilt JSON line to SystemArr. While the routine runs, the
' PP_Systems_BlockReady entry for its slot is False, and it is set back to True on every exit
' path. Power comes from the shared PowerStr list, keyed by the system's id64.
Imports Newtonsoft.Json

Partial Module Paralell

    'Non generated code

    Sub C32_ExtractSystems_Block11()
        ' The ready flag is indexed by ac itself, but the lists use ac - 1, so this block sets
        ' PP_Systems_BlockReady(11) while reading ProcStrings(10) and adding to FactionArr(10) and
        ' SystemArr(10).
        Dim ac As Integer = 11
        ' Cleared on entry and set True at both exits below, so the flag reads True only after
        ' this block has finished, even when it produced nothing.
        PP_Systems_BlockReady(ac) = False
        Dim ProcStr As String = ProcStrings(ac - 1)

        ' An empty slot counts as finished with no rows added.
        If IsNothing(ProcStr) = True Then
            PP_Systems_BlockReady(ac) = True
            Exit Sub
        End If

        Dim json

        ' Text without "id64" adds nothing but is still marked ready at the end.
        If ProcStr.Contains("id64") = True Then

            ' Drops one trailing comma so the text parses as a single object, for example "{...},"
            ' becomes "{...}".
            If Right(ProcStr, 1) = "," Then ProcStr = Left(ProcStr, Len(ProcStr) - 1)

            ' Most fields are then read from the text of json.ToString through GetSystem, while
            ' the factions are read through the object's "factions" key.
            json = JsonConvert.DeserializeObject(Of Object)(ProcStr)
            Dim SystemName As String = GetSystem("name"":", "", json.ToString)
            ' id64 is read before the faction loop and the power lookup because both build their
            ' keys from it.
            Dim id64 As Long = GetSystem("id64", 0L, json.ToString)

            Dim x As Single = TryCDec(GetSystem("x""", 0.0F, json.ToString), 0D)
            Dim y As Single = TryCDec(GetSystem("y""", 0.0F, json.ToString), 0D)
            ' The indented text from ToString can place a line break and an indented closing brace
            ' after z, so that tail is removed before conversion.
            Dim z As Single = TryCDec(Replace(GetSystem("z""", 0.0F, json.ToString), Environment.NewLine & "  }", ""), 0D)

            Dim allegiance As String = GetSystem("allegiance"":", "", json.ToString)
            Dim government As String = GetSystem("government"":", "", json.ToString)
            Dim economy As String = GetSystem("economy"":", "", json.ToString)
            If economy = "ul" Then economy = "None"

            Dim security As String = GetSystem("security"":", "", json.ToString)
            Dim population As Long = Val(GetSystem("population", 0L, json.ToString))

            Dim dateEDD As String = Replace(GetSystem("""date"":", "", json.ToString), """", "")

            Dim state As String = GetSystem("state"":", "", json.ToString)
            If state = "ul" Then state = "None"

            ' Done in two steps: first the controllingFaction section up to the "}," end marker,
            ' then "name" inside that section, so the system's own name key is not picked up.
            Dim controlfac As String = GetSystem("controllingFaction"":", "", json.ToString, True, "},")
            Dim controllingFaction As String = GetSystem("name"":", "", controlfac)

            Dim factions As String = """factions"":[]"


            ' Nothing when the record has no factions key, and then no faction rows are added.
            Dim factionsSource = json("factions")

            If IsNothing(factionsSource) = False Then
                factions = "factions"":["
                Dim factionsAppend As String = ""
                For Each faction As Object In factionsSource
                    Dim Faction_nameChop As String = GetSystem("name"":", "", faction.ToString)
                    Dim FState As String = GetSystem("state"":", "", faction.ToString)
                    Dim Fgov As String = GetSystem("government"":", "", faction.ToString)
                    Dim Finf As Single = TryCDec(GetSystem("influence", 0.0F, faction.ToString), 0D)
                    Dim Fall As String = GetSystem("allegiance"":", "", faction.ToString)
                    Dim LU As Long = GetSystem("lastUpdate", 0L, faction.ToString)
                    ' The lastUpdate value becomes a Date and then an OLE Automation day count,
                    ' for example noon on 1 January 1900 gives 2.5.
                    Dim LUx As Date = UnixToDateTime(LU)
                    Dim LUo As Double = LUx.ToOADate
                    ' A faction with no state is stored as upper-case "NONE", unlike the "None"
                    ' used for the system fields above.
                    If FState = "" Then FState = "NONE"

                    ' Row layout is "id64:name;state;government;influence;allegiance;day", for
                    ' example "123:Name;Boom;...". Finf and LUo are joined using the current
                    ' culture's number format, unlike the coordinates written below.
                    factionsAppend = id64 & ":" & Faction_nameChop & ";" & FState & ";" & Fgov & ";" & Finf & ";" & Fall & ";" & LUo
                    FactionArr(ac - 1).Add(factionsAppend)
                Next
                factions = factions & factionsAppend & "]"
            End If

            Dim pcheck As String = ""
            ' This takes the first PowerStr entry whose text starts with the id64 digits and a colon,
            ' and keeps the text between the first and second colon as the power. For example, "123:Name"
            ' gives "Name". pcheck stays empty when nothing matches.
            Dim pIndex As Integer = PowerStr.FindIndex(Function(xs) xs.StartsWith(id64 & ":"))
            If pIndex <> -1 Then
                pcheck = PowerStr(pIndex).Split(":")(1)
            End If

            Dim Datez As Date = ConvertDate(dateEDD)
            Dim NewUnix As Double = DateTimeToUnix(Datez)
            ' Fix drops the time of day, so 45000.75 becomes 45000 and the output date is a whole
            ' day number.
            Dim dateNew = Fix(Datez.ToOADate)

            ' Coordinates use the invariant culture, so they always have a "." decimal point.
            ' Population is written as a quoted string, date is unquoted, and power is empty when
            ' PowerStr has no entry for this id64.
            SystemArr(ac - 1).Add("{""id64"":" & id64 & ",""name"":""" & SystemName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString() & """,""state"":""" & state & """,""controllingFaction"":""" & controllingFaction & """,""power"":""" & pcheck & """,""date"":" & dateNew & "}")

        End If

        ' Reached both when a record was written and when the text had no "id64".
        PP_Systems_BlockReady(ac) = True

    End Sub

    ''' <summary>
    ''' Same steps as block 11, with ac = 12: it sets PP_Systems_BlockReady(12) and uses index 11 of
    ''' ProcStrings, FactionArr and SystemArr.
    ''' </summary>
    Sub C32_ExtractSystems_Block12()
        Dim ac As Integer = 12
        PP_Systems_BlockReady(ac) = False
        Dim ProcStr As String = ProcStrings(ac - 1)

        If IsNothing(ProcStr) = True Then
            PP_Systems_BlockReady(ac) = True
            Exit Sub
        End If

        Dim json

        If ProcStr.Contains("id64") = True Then

            ' As in block 11, a trailing comma would stop the text from parsing as one object.
            If Right(ProcStr, 1) = "," Then ProcStr = Left(ProcStr, Len(ProcStr) - 1)

            json = JsonConvert.DeserializeObject(Of Object)(ProcStr)
            Dim SystemName As String = GetSystem("name"":", "", json.ToString)
            Dim id64 As Long = GetSystem("id64", 0L, json.ToString)

            Dim x As Single = TryCDec(GetSystem("x""", 0.0F, json.ToString), 0D)
            Dim y As Single = TryCDec(GetSystem("y""", 0.0F, json.ToString), 0D)
            ' Removes the same indented closing-brace tail as in block 11 before converting z.
            Dim z As Single = TryCDec(Replace(GetSystem("z""", 0.0F, json.ToString), Environment.NewLine & "  }", ""), 0D)

            Dim allegiance As String = GetSystem("allegiance"":", "", json.ToString)
            Dim government As String = GetSystem("government"":", "", json.ToString)
            Dim economy As String = GetSystem("economy"":", "", json.ToString)
            If economy = "ul" Then economy = "None"

            Dim security As String = GetSystem("security"":", "", json.ToString)
            Dim population As Long = Val(GetSystem("population", 0L, json.ToString))

            Dim dateEDD As String = Replace(GetSystem("""date"":", "", json.ToString), """", "")

            Dim state As String = GetSystem("state"":", "", json.ToString)
            If state = "ul" Then state = "None"

            Dim controlfac As String = GetSystem("controllingFaction"":", "", json.ToString, True, "},")
            Dim controllingFaction As String = GetSystem("name"":", "", controlfac)

            Dim factions As String = """factions"":[]"


            ' A missing key leaves FactionArr(11) unchanged for this record.
            Dim factionsSource = json("factions")

            If IsNothing(factionsSource) = False Then
                factions = "factions"":["
                Dim factionsAppend As String = ""
                For Each faction As Object In factionsSource
                    Dim Faction_nameChop As String = GetSystem("name"":", "", faction.ToString)
                    Dim FState As String = GetSystem("state"":", "", faction.ToString)
                    Dim Fgov As String = GetSystem("government"":", "", faction.ToString)
                    Dim Finf As Single = TryCDec(GetSystem("influence", 0.0F, faction.ToString), 0D)
                    Dim Fall As String = GetSystem("allegiance"":", "", faction.ToString)
                    Dim LU As Long = GetSystem("lastUpdate", 0L, faction.ToString)
                    Dim LUx As Date = UnixToDateTime(LU)
                    Dim LUo As Double = LUx.ToOADate
                    If FState = "" Then FState = "NONE"

                    factionsAppend = id64 & ":" & Faction_nameChop & ";" & FState & ";" & Fgov & ";" & Finf & ";" & Fall & ";" & LUo
                    ' Each faction of the system adds its own row, so a system with three factions
                    ' adds three rows.
                    FactionArr(ac - 1).Add(factionsAppend)
                Next
                factions = factions & factionsAppend & "]"
            End If

            Dim pcheck As String = ""
            ' Only the first matching PowerStr entry is used, and the power is the text between
            ' its first and second colon.
            Dim pIndex As Integer = PowerStr.FindIndex(Function(xs) xs.StartsWith(id64 & ":"))
            If pIndex <> -1 Then
                pcheck = PowerStr(pIndex).Split(":")(1)
            End If

            Dim Datez As Date = ConvertDate(dateEDD)
            Dim NewUnix As Double = DateTimeToUnix(Datez)
            ' Keeps only the whole-day part of the OLE Automation date.
            Dim dateNew = Fix(Datez.ToOADate)

            ' One line per system is added to SystemArr(11), in the same field order as block 11.
            SystemArr(ac - 1).Add("{""id64"":" & id64 & ",""name"":""" & SystemName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString() & """,""state"":""" & state & """,""controllingFaction"":""" & controllingFaction & """,""power"":""" & pcheck & """,""date"":" & dateNew & "}")

        End If

        ' Marks slot 12 finished.
        PP_Systems_BlockReady(ac) = True

    End Sub

    ''' <summary>
    ''' Same steps as block 11, with ac = 13: it sets PP_Systems_BlockReady(13) and uses index 12 of
    ''' ProcStrings, FactionArr and SystemArr.
    ''' </summary>
    Sub C32_ExtractSystems_Block13()
        Dim ac As Integer = 13
        PP_Systems_BlockReady(ac) = False
        Dim ProcStr As String = ProcStrings(ac - 1)

        If IsNothing(ProcStr) = True Then
            PP_Systems_BlockReady(ac) = True
            Exit Sub
        End If

        Dim json

        If ProcStr.Contains("id64") = True Then

            If Right(ProcStr, 1) = "," Then ProcStr = Left(ProcStr, Len(ProcStr) - 1)

            json = JsonConvert.DeserializeObject(Of Object)(ProcStr)
            Dim SystemName As String = GetSystem("name"":", "", json.ToString)
            ' Read first because faction rows and the power lookup below both start with these
            ' digits.
            Dim id64 As Long = GetSystem("id64", 0L, json.ToString)

            Dim x As Single = TryCDec(GetSystem("x""", 0.0F, json.ToString), 0D)
            Dim y As Single = TryCDec(GetSystem("y""", 0.0F, json.ToString), 0D)
            Dim z As Single = TryCDec(Replace(GetSystem("z""", 0.0F, json.ToString), Environment.NewLine & "  }", ""), 0D)

            Dim allegiance As String = GetSystem("allegiance"":", "", json.ToString)
            Dim government As String = GetSystem("government"":", "", json.ToString)
            Dim economy As String = GetSystem("economy"":", "", json.ToString)
            If economy = "ul" Then economy = "None"

            Dim security As String = GetSystem("security"":", "", json.ToString)
            Dim population As Long = Val(GetSystem("population", 0L, json.ToString))

            Dim dateEDD As String = Replace(GetSystem("""date"":", "", json.ToString), """", "")

            Dim state As String = GetSystem("state"":", "", json.ToString)
            If state = "ul" Then state = "None"

            ' The "}," end marker limits the search to the controlling faction's section, so the
            ' name found is the faction's, not the system's.
            Dim controlfac As String = GetSystem("controllingFaction"":", "", json.ToString, True, "},")
            Dim controllingFaction As String = GetSystem("name"":", "", controlfac)

            Dim factions As String = """factions"":[]"


            Dim factionsSource = json("factions")

            If IsNothing(factionsSource) = False Then
                factions = "factions"":["
                Dim factionsAppend As String = ""
                For Each faction As Object In factionsSource
                    Dim Faction_nameChop As String = GetSystem("name"":", "", faction.ToString)
                    Dim FState As String = GetSystem("state"":", "", faction.ToString)
                    Dim Fgov As String = GetSystem("government"":", "", faction.ToString)
                    Dim Finf As Single = TryCDec(GetSystem("influence", 0.0F, faction.ToString), 0D)
                    Dim Fall As String = GetSystem("allegiance"":", "", faction.ToString)
                    Dim LU As Long = GetSystem("lastUpdate", 0L, faction.ToString)
                    Dim LUx As Date = UnixToDateTime(LU)
                    Dim LUo As Double = LUx.ToOADate
                    If FState = "" Then FState = "NONE"

                    factionsAppend = id64 & ":" & Faction_nameChop & ";" & FState & ";" & Fgov & ";" & Finf & ";" & Fall & ";" & LUo
                    ' Rows go to FactionArr(12), one per faction, each starting with this system's
                    ' id64.
                    FactionArr(ac - 1).Add(factionsAppend)
                Next
                factions = factions & factionsAppend & "]"
            End If

            Dim pcheck As String = ""
            ' Matching on id64 followed by a colon keeps an id such as 12 from matching an entry
            ' for 123.
            Dim pIndex As Integer = PowerStr.FindIndex(Function(xs) xs.StartsWith(id64 & ":"))
            If pIndex <> -1 Then
                pcheck = PowerStr(pIndex).Split(":")(1)
            End If

            Dim Datez As Date = ConvertDate(dateEDD)
            Dim NewUnix As Double = DateTimeToUnix(Datez)
            ' For example, 45000.75 becomes 45000.
            Dim dateNew = Fix(Datez.ToOADate)

            ' Adds the rebuilt system line to SystemArr(12).
            SystemArr(ac - 1).Add("{""id64"":" & id64 & ",""name"":""" & SystemName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString() & """,""state"":""" & state & """,""controllingFaction"":""" & controllingFaction & """,""power"":""" & pcheck & """,""date"":" & dateNew & "}")

        End If

        ' Marks slot 13 finished, whether or not a line was added.
        PP_Systems_BlockReady(ac) = True

    End Sub

End Module
