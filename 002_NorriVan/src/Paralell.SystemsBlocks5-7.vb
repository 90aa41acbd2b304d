' Parses one JSON star-system record per slot into flat text records that other code reads. Each
' of the three routines reads ProcStrings(thisID - 1). It finds system fields and factions by
' searching the deserialized object's text with GetSystem, and looks up a power for the system in
' PowerStr by id64. It then appends its results to FactionArr and SystemArr at the same index.
' PP_Systems_BlockReady(thisID) is cleared on entry and set again on every normal exit, so callers
' can tell when a slot is finished. ProcStrings, PowerStr and the list slots must exist before a
' routine runs.
Imports Newtonsoft.Json
Partial Module Paralell
    ''' <summary>
    ''' Handles slot 5: reads ProcStrings(4) and writes to FactionArr(4) and SystemArr(4).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block5()
        Dim thisID As Integer = 5
        ' Lowered first so the flag reads False while parsing runs; if deserialization or a
        ' conversion throws, nothing here sets it back to True.
        PP_Systems_BlockReady(thisID) = False

        Dim str As String = ProcStrings(thisID - 1)
        ' No string in this slot: report ready at once and add nothing.
        If IsNothing(str) Then
            PP_Systems_BlockReady(thisID) = True
            Exit Sub
        End If
        ' Text without id64 is not treated as a system record; it falls through to the ready flag
        ' and adds no output.
        If str.Contains("id64") Then
            ' Records may arrive with a trailing comma, e.g. {"id64":1},; dropping the last
            ' character leaves {"id64":1}, which deserializes.
            If Right(str, 1) = "," Then
                str = Left(str, Len(str) - 1)
            End If
            Dim jsonObject As Object = JsonConvert.DeserializeObject(Of Object)(str)
            ' Fields are found by searching the text that the deserialized object's ToString
            ' produces, not by property access; the patterns include the key's closing quote and
            ' often the colon, e.g. x" for the x coordinate.
            Dim sysname As String = GetSystem("name"":", "", jsonObject.ToString)
            Dim id64 As Long = GetSystem("id64", 0&, jsonObject.ToString)
            Dim SX As Single = TryCDec(GetSystem("x""", 0!, jsonObject.ToString), 0)
            Dim SY As Single = TryCDec(GetSystem("y""", 0!, jsonObject.ToString), 0)
            ' In the indented ToString output, the z text can be followed by a line break and the
            ' closing brace of its enclosing object; that tail is removed before conversion.
            Dim SZ As Single = TryCDec(Replace(GetSystem("z""", 0!, jsonObject.ToString), Environment.NewLine & "  }", ""), 0)
            Dim allegiance As String = GetSystem("allegiance"":", "", jsonObject.ToString)
            Dim government As String = GetSystem("government"":", "", jsonObject.ToString)
            Dim economy As String = GetSystem("economy"":", "", jsonObject.ToString)
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security"":", "", jsonObject.ToString)
            ' Val reads the leading numeric part of the text and yields 0 when there is none.
            Dim population As Long = Val(GetSystem("population", 0&, jsonObject.ToString))
            ' Quotes are stripped so ConvertDate receives the bare date text.
            Dim dateob As String = Replace(GetSystem("""date"":", "", jsonObject.ToString), """", "")
            Dim state As String = GetSystem("state"":", "", jsonObject.ToString)
            If state = "ul" Then state = "None"
            ' The controllingFaction section is cut out with "}," as the end marker, and the next
            ' name lookup searches only that section, so it returns the faction's name rather than
            ' the system's.
            Dim controllingFaction As String = GetSystem("controllingFaction"":", "", jsonObject.ToString, True, "},")
            Dim controllingFactionName As String = GetSystem("name"":", "", controllingFaction)
            Dim factionStr As String = $"""factions"":[]"
            ' Late-bound index on the deserialized object; a record without a factions key gives
            ' Nothing and the loop is skipped.
            Dim factions = jsonObject("factions")
            If Not IsNothing(factions) Then
                factionStr = "factions"":["

                Dim fact$ = ""
                For Each eFact As Object In factions
                    Dim fName As String = GetSystem("name"":", "", eFact.ToString)
                    Dim fstate As String = GetSystem("state"":", "", eFact.ToString)
                    Dim fgov As String = GetSystem("government"":", "", eFact.ToString)
                    Dim finf = CSng(TryCDec(GetSystem($"influence", 0!, eFact.ToString), 0))
                    Dim fall As String = GetSystem("allegiance"":", "", eFact.ToString)
                    Dim fup As Long = GetSystem("lastUpdate", 0&, eFact.ToString)
                    ' lastUpdate is a Unix timestamp; it becomes a Date and then an OLE Automation
                    ' date, a Double counting days since 30 December 1899, which is the form
                    ' stored in the faction record.
                    Dim tTme As Date = UnixToDateTime(fup)
                    Dim tOle# = tTme.ToOADate()
                    ' An empty faction state is stored as NONE, so that field is never blank.
                    If fstate = "" Then fstate = "NONE"
                    ' Layout is id64, a colon, then
                    ' name;state;government;influence;allegiance;update, e.g.
                    ' 42:Alpha;NONE;Democracy;0.25;Independent;45000.5. Influence and update are
                    ' turned into text with the current culture.
                    fact$ = id64 & ":" & fName & ";" & fstate & ";" & fgov & ";" & finf & ";" & fall & ";" & tOle
                    ' One entry per faction goes to this slot's list.
                    FactionArr(thisID - 1).Add(fact)
                Next
                factionStr &= fact & "]"
            End If

            Dim pwrValid As String = ""
            ' The colon in the prefix keeps id64 123 from matching an entry for 1234. With entry
            ' 123:Alpha, Split(":")(1) gives Alpha; with no match the power stays empty.
            Dim FX% = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If FX <> -1 Then
                pwrValid = PowerStr(FX).Split(":")(1)
            End If

            Dim dte As Date = ConvertDate(dateob)
            Dim unixDte As Double = DateTimeToUnix(dte)
            ' Fix drops the time of day, so 45000.75 becomes 45000 and the stored date is a whole
            ' OLE day number.
            Dim dteola As Double = Fix(dte.ToOADate)
            ' The output JSON is built by concatenation. Coordinates use the invariant culture so
            ' the decimal point is always a dot, population is written as a quoted string, date is
            ' a bare number, and text fields go in as they were extracted.
            Dim SysInfo$ = "{""id64"":" & id64 & ",""name"":""" & sysname & """,""x"":" & SX.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & SY.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & SZ.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                     & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state _
                     & """,""controllingFaction"":""" & controllingFactionName & """,""power"":""" & pwrValid & """,""date"":" & dteola & "}"

            ' One system string per processed record is appended to this slot's list.
            SystemArr(thisID - 1).Add(SysInfo)
        End If

        ' Raised only after both lists are updated, so code watching the flag sees the finished
        ' output.
        PP_Systems_BlockReady(thisID) = True
    End Sub
    ''' <summary>
    ''' Slot 6 runs the same steps as slot 5, reading ProcStrings(5) and writing FactionArr(5) and
    ''' SystemArr(5). A change to one routine has to be repeated in the other two to keep the slots
    ''' consistent.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block6()
        Dim thisID As Integer = 6
        ' Cleared while this slot is being parsed.
        PP_Systems_BlockReady(thisID) = False

        Dim str As String = ProcStrings(thisID - 1)
        ' An empty slot still ends with the flag raised, so waiting code is not held up.
        If IsNothing(str) Then
            PP_Systems_BlockReady(thisID) = True
            Exit Sub
        End If
        If str.Contains("id64") Then
            ' Removes the comma that separates records when they come from a list.
            If Right(str, 1) = "," Then
                str = Left(str, Len(str) - 1)
            End If
            Dim jsonObject As Object = JsonConvert.DeserializeObject(Of Object)(str)
            Dim sysname As String = GetSystem("name"":", "", jsonObject.ToString)
            Dim id64 As Long = GetSystem("id64", 0&, jsonObject.ToString)
            Dim SX As Single = TryCDec(GetSystem("x""", 0!, jsonObject.ToString), 0)
            Dim SY As Single = TryCDec(GetSystem("y""", 0!, jsonObject.ToString), 0)
            Dim SZ As Single = TryCDec(Replace(GetSystem("z""", 0!, jsonObject.ToString), Environment.NewLine & "  }", ""), 0)
            Dim allegiance As String = GetSystem("allegiance"":", "", jsonObject.ToString)
            Dim government As String = GetSystem("government"":", "", jsonObject.ToString)
            Dim economy As String = GetSystem("economy"":", "", jsonObject.ToString)
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security"":", "", jsonObject.ToString)
            Dim population As Long = Val(GetSystem("population", 0&, jsonObject.ToString))
            Dim dateob As String = Replace(GetSystem("""date"":", "", jsonObject.ToString), """", "")
            Dim state As String = GetSystem("state"":", "", jsonObject.ToString)
            If state = "ul" Then state = "None"
            ' The end marker "}," limits the section, so the following name search is confined to
            ' the controlling faction.
            Dim controllingFaction As String = GetSystem("controllingFaction"":", "", jsonObject.ToString, True, "},")
            Dim controllingFactionName As String = GetSystem("name"":", "", controllingFaction)
            Dim factionStr As String = $"""factions"":[]"
            Dim factions = jsonObject("factions")
            If Not IsNothing(factions) Then
                factionStr = "factions"":["

                Dim fact$ = ""
                For Each eFact As Object In factions
                    Dim fName As String = GetSystem("name"":", "", eFact.ToString)
                    Dim fstate As String = GetSystem("state"":", "", eFact.ToString)
                    Dim fgov As String = GetSystem("government"":", "", eFact.ToString)
                    Dim finf = CSng(TryCDec(GetSystem($"influence", 0!, eFact.ToString), 0))
                    Dim fall As String = GetSystem("allegiance"":", "", eFact.ToString)
                    Dim fup As Long = GetSystem("lastUpdate", 0&, eFact.ToString)
                    Dim tTme As Date = UnixToDateTime(fup)
                    Dim tOle# = tTme.ToOADate()
                    If fstate = "" Then fstate = "NONE"
                    ' Same id64-prefixed, semicolon-separated record as slot 5, so readers can
                    ' split every slot's entries the same way.
                    fact$ = id64 & ":" & fName & ";" & fstate & ";" & fgov & ";" & finf & ";" & fall & ";" & tOle
                    FactionArr(thisID - 1).Add(fact)
                Next
                factionStr &= fact & "]"
            End If

            Dim pwrValid As String = ""
            ' The search stops at the first entry that starts with id64 and a colon; any later
            ' entries for the same system are not read.
            Dim FX% = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If FX <> -1 Then
                pwrValid = PowerStr(FX).Split(":")(1)
            End If

            Dim dte As Date = ConvertDate(dateob)
            Dim unixDte As Double = DateTimeToUnix(dte)
            ' Only the calendar day is kept, as a whole OLE date number.
            Dim dteola As Double = Fix(dte.ToOADate)
            Dim SysInfo$ = "{""id64"":" & id64 & ",""name"":""" & sysname & """,""x"":" & SX.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & SY.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & SZ.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                     & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state _
                     & """,""controllingFaction"":""" & controllingFactionName & """,""power"":""" & pwrValid & """,""date"":" & dteola & "}"

            SystemArr(thisID - 1).Add(SysInfo)
        End If

        ' Raised after SystemArr(5) has received this record.
        PP_Systems_BlockReady(thisID) = True
    End Sub
    ''' <summary>
    ''' Slot 7, the same routine again, reading ProcStrings(6) and writing FactionArr(6) and
    ''' SystemArr(6).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block7()
        Dim thisID As Integer = 7
        PP_Systems_BlockReady(thisID) = False

        Dim str As String = ProcStrings(thisID - 1)
        ' Nothing stored for this slot: mark it ready and return.
        If IsNothing(str) Then
            PP_Systems_BlockReady(thisID) = True
            Exit Sub
        End If
        If str.Contains("id64") Then
            ' Trims one trailing comma so the text is a single JSON object.
            If Right(str, 1) = "," Then
                str = Left(str, Len(str) - 1)
            End If
            Dim jsonObject As Object = JsonConvert.DeserializeObject(Of Object)(str)
            Dim sysname As String = GetSystem("name"":", "", jsonObject.ToString)
            Dim id64 As Long = GetSystem("id64", 0&, jsonObject.ToString)
            Dim SX As Single = TryCDec(GetSystem("x""", 0!, jsonObject.ToString), 0)
            Dim SY As Single = TryCDec(GetSystem("y""", 0!, jsonObject.ToString), 0)
            Dim SZ As Single = TryCDec(Replace(GetSystem("z""", 0!, jsonObject.ToString), Environment.NewLine & "  }", ""), 0)
            Dim allegiance As String = GetSystem("allegiance"":", "", jsonObject.ToString)
            Dim government As String = GetSystem("government"":", "", jsonObject.ToString)
            Dim economy As String = GetSystem("economy"":", "", jsonObject.ToString)
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security"":", "", jsonObject.ToString)
            Dim population As Long = Val(GetSystem("population", 0&, jsonObject.ToString))
            Dim dateob As String = Replace(GetSystem("""date"":", "", jsonObject.ToString), """", "")
            Dim state As String = GetSystem("state"":", "", jsonObject.ToString)
            If state = "ul" Then state = "None"
            ' Extracts the controlling faction block first, so the next lookup finds that
            ' faction's name.
            Dim controllingFaction As String = GetSystem("controllingFaction"":", "", jsonObject.ToString, True, "},")
            Dim controllingFactionName As String = GetSystem("name"":", "", controllingFaction)
            Dim factionStr As String = $"""factions"":[]"
            Dim factions = jsonObject("factions")
            If Not IsNothing(factions) Then
                factionStr = "factions"":["

                Dim fact$ = ""
                For Each eFact As Object In factions
                    Dim fName As String = GetSystem("name"":", "", eFact.ToString)
                    Dim fstate As String = GetSystem("state"":", "", eFact.ToString)
                    Dim fgov As String = GetSystem("government"":", "", eFact.ToString)
                    Dim finf = CSng(TryCDec(GetSystem($"influence", 0!, eFact.ToString), 0))
                    Dim fall As String = GetSystem("allegiance"":", "", eFact.ToString)
                    ' A missing lastUpdate falls back to 0&, which UnixToDateTime turns into the
                    ' Unix epoch.
                    Dim fup As Long = GetSystem("lastUpdate", 0&, eFact.ToString)
                    Dim tTme As Date = UnixToDateTime(fup)
                    Dim tOle# = tTme.ToOADate()
                    If fstate = "" Then fstate = "NONE"
                    fact$ = id64 & ":" & fName & ";" & fstate & ";" & fgov & ";" & finf & ";" & fall & ";" & tOle
                    FactionArr(thisID - 1).Add(fact)
                Next
                factionStr &= fact & "]"
            End If

            Dim pwrValid As String = ""
            ' With no matching entry FX is -1, and the power field is written as an empty string.
            Dim FX% = PowerStr.FindIndex(Function(p) p.StartsWith(id64 & ":"))
            If FX <> -1 Then
                pwrValid = PowerStr(FX).Split(":")(1)
            End If

            Dim dte As Date = ConvertDate(dateob)
            Dim unixDte As Double = DateTimeToUnix(dte)
            ' Time of day is removed by truncating the OLE date.
            Dim dteola As Double = Fix(dte.ToOADate)
            Dim SysInfo$ = "{""id64"":" & id64 & ",""name"":""" & sysname & """,""x"":" & SX.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & SY.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & SZ.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                     & ",""allegiance"":""" & allegiance & """,""government"":""" & government & """,""economy"":""" & economy & """,""security"":""" & security & """,""population"":""" & population.ToString & """,""state"":""" & state _
                     & """,""controllingFaction"":""" & controllingFactionName & """,""power"":""" & pwrValid & """,""date"":" & dteola & "}"

            ' Added to this slot's system list in the same JSON layout as the other slots.
            SystemArr(thisID - 1).Add(SysInfo)
        End If

        ' Signals that slot 7 is done.
        PP_Systems_BlockReady(thisID) = True
    End Sub
End Module
