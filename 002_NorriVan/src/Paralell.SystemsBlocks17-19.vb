' Each routine takes one raw JSON line from a fixed slot of ProcStrings and reads system fields
' out of its indented text with GetSystem. It appends a rebuilt one-line JSON record to that
' slot's SystemArr list and one delimited string per faction to FactionArr. The slot number PP
' indexes ProcStrings, SystemArr and FactionArr as PP - 1, but PP_Systems_BlockReady as PP itself.
' The ready flag is cleared on entry and set again on both normal exits, so a caller can poll it;
' an exception leaves it False. The power lookup reads the shared PowerStr list, which must be
' filled before any routine runs, and the three routines differ only in PP, so a change must be
' made to all of them.
Partial Module Paralell

    ''' <summary>
    ''' Handles slot 17: it reads ProcStrings(16), adds to SystemArr(16) and FactionArr(16), and
    ''' signals through PP_Systems_BlockReady(17).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block17()

        Dim PP As Integer = 17
        ' Cleared before any work, so a poller cannot mistake a True left from an earlier line for
        ' this one being finished.
        PP_Systems_BlockReady(PP) = False
        Dim JSTR As String = ProcStrings(PP - 1)

        ' An empty slot adds nothing to either list but is still reported as done, so a caller
        ' waiting on the flag is not left hanging.
        If IsNothing(JSTR) Then
            PP_Systems_BlockReady(PP) = True
            Exit Sub
        End If

        ' A line without "id64" produces no record, but it still falls through to the final flag
        ' set.
        If JSTR.Contains("id64") Then
            ' Array elements in the source text end with a comma; trimming it lets the line parse
            ' as a single object, for example {"id64":5,...}, becomes {"id64":5,...}.
            If Right(JSTR, 1) = "," Then
                JSTR = Left(JSTR, Len(JSTR) - 1)
            End If

            ' Parsing to Object gives a Newtonsoft JObject whose ToString is indented, two-space
            ' text. The searches below run on that text rather than on the object, which is why
            ' each pattern carries the key's closing quote and colon.
            Dim result As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JSTR)
            'Sysname 
            Dim SearchName As String = "name"":"

            Dim SysName As String = ""
            SysName = GetSystem(SearchName, SysName, result.ToString)

            Dim id64 As Long = 0 : id64 = GetSystem("id64", id64, result.ToString)

            SearchName = "x"""
            Dim x As Single = 0
            ' TryCDec is handed 0 as its second argument, and the result is narrowed to Single.
            x = TryCDec(GetSystem(SearchName, x, result.ToString), 0)

            SearchName = "y"""
            Dim y As Single = 0
            y = TryCDec(GetSystem(SearchName, y, result.ToString), 0)

            SearchName = "z"""
            Dim z As Single = 0
            ' z is the last coordinate, so its raw text can carry the newline and closing brace of
            ' the coords object. For example, "12.5" & Environment.NewLine & "  }" becomes "12.5" before
            ' conversion.
            z = TryCDec(Replace(GetSystem(SearchName, z, result.ToString), Environment.NewLine & "  }", ""), 0)

            SearchName = "allegiance"":"
            Dim allegiance As String = ""
            allegiance = GetSystem(SearchName, allegiance, result.ToString)

            SearchName = "government"":"
            Dim government As String = ""
            government = GetSystem(SearchName, government, result.ToString)

            SearchName = "economy"":"
            Dim economy As String = ""
            economy = GetSystem(SearchName, economy, result.ToString)
            ' The text "ul" is treated as an absent economy and stored as "None"; the system state
            ' below follows the same rule.
            If economy = "ul" Then economy = "None"

            SearchName = "security"":"
            Dim security As String = ""
            security = GetSystem(SearchName, security, result.ToString)

            SearchName = "population"
            ' Val reads only a leading number and returns 0 for empty or non-numeric text, so a
            ' missing population is stored as 0 rather than raising an error.
            Dim population As Long = 0 : population = Val(GetSystem(SearchName, population, result.ToString))

            Dim updatedate As String = ""
            SearchName = """date"":"
            ' The leading quote in the pattern limits the match to a key named exactly date. The
            ' surrounding quotes are then stripped so ConvertDate receives the bare value.
            updatedate = Replace(GetSystem(SearchName, updatedate, result.ToString), """", "")

            Dim state As String = ""
            SearchName = "state"":"
            state = GetSystem(SearchName, state, result.ToString)
            If state = "ul" Then state = "None"

            'controllingFaction
            Dim contrFaction As String = ""
            SearchName = "controllingFaction"":"
            ' The extra arguments make GetSystem return the controlling faction's nested text up
            ' to "},". The following name search runs only inside that text, so it picks up the
            ' faction's name rather than the system's.
            contrFaction = GetSystem(SearchName, contrFaction, result.ToString, True, "},")
            'CFname
            Dim contrFactionName As String = ""
            SearchName = "name"":"
            contrFactionName = GetSystem(SearchName, contrFactionName, contrFaction, False)


            'Factions
            Dim strFacn As String = """factions"":[]"
            ' The JObject indexer gives Nothing when the key is absent, so a system without
            ' factions adds nothing to FactionArr.
            Dim factions As Object = result("factions")
            If Not IsNothing(factions) Then
                strFacn = "factions"":["
                Dim strFact As String = ""
                ' Each faction is searched in its own text, so its name, state and government
                ' cannot be confused with the system's fields of the same names.
                For Each f As Object In factions
                    SearchName = "name"":"
                    Dim Fname As String = "" : Fname = GetSystem(SearchName, Fname, f.ToString)
                    SearchName = "state"":"
                    Dim fstate As String = "" : fstate = GetSystem(SearchName, fstate, f.ToString)
                    SearchName = "government"":"
                    Dim Fgov As String = "" : Fgov = GetSystem(SearchName, Fgov, f.ToString)
                    SearchName = "influence"
                    Dim finfl As Single = 0 : finfl = TryCDec(GetSystem(SearchName, finfl, f.ToString), 0)
                    SearchName = "allegiance"":"
                    Dim Fallegiance As String = "" : Fallegiance = GetSystem(SearchName, Fallegiance, f.ToString)
                    SearchName = "lastUpdate"
                    Dim fdate As Long = 0 : fdate = GetSystem(SearchName, fdate, f.ToString)
                    ' lastUpdate is read as Unix seconds and converted to an OLE Automation
                    ' Double, with the whole part counting days and the fraction giving the time
                    ' of day.
                    Dim fDateUpd As Double = UnixToDateTime(fdate).ToOADate
                    ' An empty faction state becomes upper-case "NONE", which differs from the
                    ' "None" used for the system state and economy.
                    If fstate = "" Then fstate = "NONE"
                    ' Format is id64:name;state;government;influence;allegiance;date, for example
                    ' 42:Alpha;Boom;Democracy;0.25;Federation;45000.5. Influence and date use the
                    ' current culture here, so a comma-decimal locale writes 0,25.
                    strFact = id64 & ":" & Fname & ";" & fstate & ";" & Fgov & ";" & finfl & ";" & Fallegiance & ";" & fDateUpd
                    ' Each routine adds only to its own FactionArr index, so no two of these
                    ' routines ever add to the same list.
                    FactionArr(PP - 1).Add(strFact)
                Next
                strFacn &= strFact & "]"
            End If

            'Power
            Dim Power As String = ""
            ' PowerStr entries are matched as "id64:power". The colon in the prefix keeps id 12
            ' from matching an entry that starts with "123:".
            Dim spower As Integer = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If Not spower = -1 Then
                ' Split keeps only the text between the first and second colon, so a power name
                ' that itself contains a colon is cut short.
                Power = PowerStr(spower).Split(":")(1)
            End If

            Dim DateConverted As Date = ConvertDate(updatedate)
            Dim datestrLong As Long = DateTimeToUnix(DateConverted)
            ' Fix drops the fractional time of day from the OLE date, so 45000.75 is stored as
            ' 45000 and the record keeps only the day.
            Dim datestr As Double = Fix(DateConverted.ToOADate)

            ' Coordinates use InvariantCulture so the decimal separator is always "." whatever the
            ' locale. Population is written as a quoted string, and the date as a bare day number.
            SystemArr(PP - 1).Add("{""id64"":" & id64 & ",""name"":""" & SysName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & contrFactionName & """,""power"":""" & Power & """,""date"":" & datestr & "}")

        End If

        ' Set on every path that returns normally, including when the line held no "id64".
        PP_Systems_BlockReady(PP) = True

    End Sub
    ''' <summary>
    ''' Handles slot 18 in the same way as block 17: it reads ProcStrings(17), adds to SystemArr(17)
    ''' and FactionArr(17), and signals through PP_Systems_BlockReady(18).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block18()
        Dim PP As Integer = 18
        PP_Systems_BlockReady(PP) = False
        Dim JSTR As String = ProcStrings(PP - 1)
        If IsNothing(JSTR) Then
            PP_Systems_BlockReady(PP) = True
            Exit Sub
        End If
        ' Only lines containing "id64" are parsed; any other line ends with the flag set and no
        ' record added.
        If JSTR.Contains("id64") Then
            If Right(JSTR, 1) = "," Then
                JSTR = Left(JSTR, Len(JSTR) - 1)
            End If
            Dim result As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JSTR)
            'Sysname 
            Dim SearchName As String = "name"":"
            Dim SysName As String = ""
            SysName = GetSystem(SearchName, SysName, result.ToString)
            Dim id64 As Long = 0 : id64 = GetSystem("id64", id64, result.ToString)
            SearchName = "x"""

            Dim x As Single = 0
            x = TryCDec(GetSystem(SearchName, x, result.ToString), 0)
            SearchName = "y"""
            Dim y As Single = 0
            y = TryCDec(GetSystem(SearchName, y, result.ToString), 0)
            SearchName = "z"""
            Dim z As Single = 0
            z = TryCDec(Replace(GetSystem(SearchName, z, result.ToString), Environment.NewLine & "  }", ""), 0)
            SearchName = "allegiance"":"
            Dim allegiance As String = ""
            allegiance = GetSystem(SearchName, allegiance, result.ToString)
            SearchName = "government"":"
            Dim government As String = ""
            government = GetSystem(SearchName, government, result.ToString)
            SearchName = "economy"":"
            Dim economy As String = ""
            economy = GetSystem(SearchName, economy, result.ToString)
            If economy = "ul" Then economy = "None"
            SearchName = "security"":"
            Dim security As String = ""
            security = GetSystem(SearchName, security, result.ToString)
            SearchName = "population"
            Dim population As Long = 0 : population = Val(GetSystem(SearchName, population, result.ToString))
            Dim updatedate As String = ""
            SearchName = """date"":"
            updatedate = Replace(GetSystem(SearchName, updatedate, result.ToString), """", "")
            Dim state As String = ""
            SearchName = "state"":"
            state = GetSystem(SearchName, state, result.ToString)
            If state = "ul" Then state = "None"
            'controllingFaction
            Dim contrFaction As String = ""
            SearchName = "controllingFaction"":"
            ' The controlling faction's fragment ends at the first "}," after the key, and only
            ' that fragment is searched for the faction name.
            contrFaction = GetSystem(SearchName, contrFaction, result.ToString, True, "},")

            'CFname
            Dim contrFactionName As String = ""
            SearchName = "name"":"
            contrFactionName = GetSystem(SearchName, contrFactionName, contrFaction, False)
            'Factions
            Dim strFacn As String = """factions"":[]"

            ' With no factions key, FactionArr(17) receives nothing for this system, but the
            ' system record is still written.
            Dim factions As Object = result("factions")
            If Not IsNothing(factions) Then
                strFacn = "factions"":["
                Dim strFact As String = ""
                For Each f As Object In factions
                    SearchName = "name"":"
                    Dim Fname As String = "" : Fname = GetSystem(SearchName, Fname, f.ToString)
                    SearchName = "state"":"
                    Dim fstate As String = "" : fstate = GetSystem(SearchName, fstate, f.ToString)
                    SearchName = "government"":"
                    Dim Fgov As String = "" : Fgov = GetSystem(SearchName, Fgov, f.ToString)
                    SearchName = "influence"
                    Dim finfl As Single = 0 : finfl = TryCDec(GetSystem(SearchName, finfl, f.ToString), 0)

                    SearchName = "allegiance"":"
                    Dim Fallegiance As String = "" : Fallegiance = GetSystem(SearchName, Fallegiance, f.ToString)
                    SearchName = "lastUpdate"
                    Dim fdate As Long = 0 : fdate = GetSystem(SearchName, fdate, f.ToString)
                    Dim fDateUpd As Double = UnixToDateTime(fdate).ToOADate
                    If fstate = "" Then fstate = "NONE"
                    strFact = id64 & ":" & Fname & ";" & fstate & ";" & Fgov & ";" & finfl & ";" & Fallegiance & ";" & fDateUpd
                    FactionArr(PP - 1).Add(strFact)
                Next
                strFacn &= strFact & "]"
            End If

            'Power
            Dim Power As String = ""
            ' The first PowerStr entry whose prefix matches wins; if none matches, the record's
            ' power field is an empty string.
            Dim spower As Integer = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If Not spower = -1 Then
                Power = PowerStr(spower).Split(":")(1)

            End If
            Dim DateConverted As Date = ConvertDate(updatedate)
            Dim datestrLong As Long = DateTimeToUnix(DateConverted)
            Dim datestr As Double = Fix(DateConverted.ToOADate)

            ' Field order and quoting match the other blocks, so every SystemArr list holds
            ' records of the same shape.
            SystemArr(PP - 1).Add("{""id64"":" & id64 & ",""name"":""" & SysName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & contrFactionName & """,""power"":""" & Power & """,""date"":" & datestr & "}")

        End If
        ' Signals slot 18 as finished even when no record was produced.
        PP_Systems_BlockReady(PP) = True

    End Sub
    ''' <summary>
    ''' Handles slot 19 in the same way as block 17: it reads ProcStrings(18), adds to SystemArr(18)
    ''' and FactionArr(18), and signals through PP_Systems_BlockReady(19).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block19()

        Dim PP As Integer = 19
        PP_Systems_BlockReady(PP) = False
        Dim JSTR As String = ProcStrings(PP - 1)
        If IsNothing(JSTR) Then
            PP_Systems_BlockReady(PP) = True
            Exit Sub
        End If
        If JSTR.Contains("id64") Then
            ' Only one trailing comma is removed, taken from the last character of the line.
            If Right(JSTR, 1) = "," Then
                JSTR = Left(JSTR, Len(JSTR) - 1)
            End If
            Dim result As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JSTR)
            'Sysname 
            Dim SearchName As String = "name"":"
            Dim SysName As String = ""
            SysName = GetSystem(SearchName, SysName, result.ToString)
            Dim id64 As Long = 0 : id64 = GetSystem("id64", id64, result.ToString)
            SearchName = "x"""

            Dim x As Single = 0
            x = TryCDec(GetSystem(SearchName, x, result.ToString), 0)
            SearchName = "y"""
            Dim y As Single = 0
            y = TryCDec(GetSystem(SearchName, y, result.ToString), 0)
            SearchName = "z"""
            Dim z As Single = 0
            ' The z text has a newline and the closing brace of the coords object removed before
            ' conversion; TryCDec is handed 0 as its second argument.
            z = TryCDec(Replace(GetSystem(SearchName, z, result.ToString), Environment.NewLine & "  }", ""), 0)
            SearchName = "allegiance"":"
            Dim allegiance As String = ""
            allegiance = GetSystem(SearchName, allegiance, result.ToString)
            SearchName = "government"":"
            Dim government As String = ""
            government = GetSystem(SearchName, government, result.ToString)
            SearchName = "economy"":"
            Dim economy As String = ""
            economy = GetSystem(SearchName, economy, result.ToString)
            If economy = "ul" Then economy = "None"
            SearchName = "security"":"
            Dim security As String = ""
            security = GetSystem(SearchName, security, result.ToString)
            SearchName = "population"
            Dim population As Long = 0 : population = Val(GetSystem(SearchName, population, result.ToString))
            Dim updatedate As String = ""
            SearchName = """date"":"
            updatedate = Replace(GetSystem(SearchName, updatedate, result.ToString), """", "")
            Dim state As String = ""
            SearchName = "state"":"
            state = GetSystem(SearchName, state, result.ToString)
            If state = "ul" Then state = "None"
            'controllingFaction
            Dim contrFaction As String = ""
            SearchName = "controllingFaction"":"
            contrFaction = GetSystem(SearchName, contrFaction, result.ToString, True, "},")

            'CFname
            Dim contrFactionName As String = ""
            SearchName = "name"":"
            contrFactionName = GetSystem(SearchName, contrFactionName, contrFaction, False)
            'Factions
            Dim strFacn As String = """factions"":[]"

            ' Faction strings are added one by one as the loop runs, and each is prefixed with
            ' this system's id64 so it can be linked back to its system.
            Dim factions As Object = result("factions")
            If Not IsNothing(factions) Then
                strFacn = "factions"":["
                Dim strFact As String = ""
                For Each f As Object In factions
                    SearchName = "name"":"
                    Dim Fname As String = "" : Fname = GetSystem(SearchName, Fname, f.ToString)
                    SearchName = "state"":"
                    Dim fstate As String = "" : fstate = GetSystem(SearchName, fstate, f.ToString)
                    SearchName = "government"":"
                    Dim Fgov As String = "" : Fgov = GetSystem(SearchName, Fgov, f.ToString)
                    SearchName = "influence"
                    Dim finfl As Single = 0 : finfl = TryCDec(GetSystem(SearchName, finfl, f.ToString), 0)

                    SearchName = "allegiance"":"
                    Dim Fallegiance As String = "" : Fallegiance = GetSystem(SearchName, Fallegiance, f.ToString)
                    SearchName = "lastUpdate"
                    ' A missing lastUpdate value leaves fdate at whatever GetSystem returns for a
                    ' Long, and it is converted to an OLE date unchanged.
                    Dim fdate As Long = 0 : fdate = GetSystem(SearchName, fdate, f.ToString)
                    Dim fDateUpd As Double = UnixToDateTime(fdate).ToOADate
                    If fstate = "" Then fstate = "NONE"

                    strFact = id64 & ":" & Fname & ";" & fstate & ";" & Fgov & ";" & finfl & ";" & Fallegiance & ";" & fDateUpd
                    FactionArr(PP - 1).Add(strFact)
                Next
                strFacn &= strFact & "]"
            End If

            'Power
            Dim Power As String = ""
            Dim spower As Integer = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If Not spower = -1 Then
                Power = PowerStr(spower).Split(":")(1)
            End If
            ' ConvertDate receives the date text with its quotes already stripped; its result is
            ' truncated to whole days for the record.
            Dim DateConverted As Date = ConvertDate(updatedate)
            Dim datestrLong As Long = DateTimeToUnix(DateConverted)
            Dim datestr As Double = Fix(DateConverted.ToOADate)

            ' The record is added to SystemArr(18) only after every field, including the power
            ' lookup, has been gathered.
            SystemArr(PP - 1).Add("{""id64"":" & id64 & ",""name"":""" & SysName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state & """,""controllingFaction"":""" & contrFactionName & """,""power"":""" & Power & """,""date"":" & datestr & "}")

        End If
        ' Marks slot 19 as done; a caller polling PP_Systems_BlockReady(19) can read SystemArr(18)
        ' and FactionArr(18) after this point.
        PP_Systems_BlockReady(PP) = True

    End Sub
End Module
