' Turns one raw star-system record per block into a flat faction list and a rebuilt one-line JSON
' summary, and the three subs here differ only in their BlockID. Each sub reads its text from
' ProcStrings at BlockID - 1 and parses it with Json.NET. It then pulls fields by key search over
' the parsed object's indented text. It appends one semicolon-delimited line per faction to
' FactionArr and one summary line to SystemArr, both at BlockID - 1. PowerStr is only read, for a
' power name. PP_Systems_BlockReady is indexed by BlockID itself; it is cleared on entry and set
' again when the block finishes.
Imports Newtonsoft.Json

Partial Module Paralell
    ''' <summary>
    ''' Handles block 14, reading ProcStrings(13) and appending to FactionArr(13) and SystemArr(13),
    ''' while its ready flag sits at PP_Systems_BlockReady(14).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block14()

        Dim BlockID = 14

        ' The flag is set back to True on the empty path and after processing, but an exception
        ' while parsing would leave it False.
        PP_Systems_BlockReady(BlockID) = False

        Dim SystemString = ProcStrings(BlockID - 1)

        ' An empty slot produces no output yet still counts as a finished block.
        If IsNothing(SystemString) Then
            PP_Systems_BlockReady(BlockID) = True
            Exit Sub
        Else
            ' Text without "id64" is not parsed and adds nothing, but the flag below is still set.
            If SystemString.Contains("id64") Then

                Dim a As Object
                ' Removes one trailing comma, as left by a record cut from a comma-separated list,
                ' so the parser receives a single JSON value.
                If Right(SystemString, 1) = "," Then
                    SystemString = Left(SystemString, Len(SystemString) - 1)
                End If
                a = JsonConvert.DeserializeObject(Of Object)(SystemString)

                ' Every field is found by searching a.ToString(), the indented text of the parsed
                ' object, rather than through property access. For z, a newline plus two spaces
                ' and "}" is removed because it can trail the value as the closing brace of the
                ' enclosing object.
                Dim sysName As String = GetSystem("name"":", "", a.ToString) : Dim sysID As String = "id64" : Dim id64 As Long = GetSystem(sysID, 0L, a.ToString) : Dim x As Single = TryCDec(GetSystem("x""", 0!, a.ToString), 0D) : Dim y As Single = TryCDec(GetSystem("y""", 0!, a.ToString), 0D) : Dim z As Single = TryCDec(Replace(GetSystem("z""", 0!, a.ToString), Environment.NewLine & "  }", ""), 0D)
                Dim sysAllegiance As String = GetSystem("allegiance"":", "", a.ToString) : Dim sysGovenment As String = GetSystem("government"":", "", a.ToString) : Dim sysEconomy As String = GetSystem("economy"":", "", a.ToString)
                ' An extracted "ul" is reported as "None"; state below gets the same treatment.
                If sysEconomy = "ul" Then sysEconomy = "None"
                ' Val keeps only the leading numeric part, so "1234567," gives 1234567, and text
                ' with no leading digits gives 0.
                Dim sysSecurity As String = GetSystem("security"":", "", a.ToString) : Dim sysPopulation As Long = Val(GetSystem("population", 0L, a.ToString))
                ' Quotes are stripped from the date text before ConvertDate sees it.
                Dim sysDate As String = Replace(GetSystem("""date"":", "", a.ToString), """", "") : Dim sysState As String = GetSystem("state"":", "", a.ToString)
                If sysState = "ul" Then sysState = "None"
                ' The controlling-faction block is cut out first, up to "},", so the following
                ' name search finds the faction's name and not the system's own.
                Dim sysControllingFaction As String = GetSystem("controllingFaction"":", "", a.ToString, True, "},") : Dim sysControllingFactionName As String = GetSystem("name"":", "", sysControllingFaction)
                Dim sysFaction As String = """factions"":[]"
                ' Indexing the parsed object by key yields Nothing when "factions" is absent, and
                ' then the loop is skipped.
                Dim objFaction As Object = a("factions")
                If Not IsNothing(objFaction) Then
                    sysFaction = "factions"":["
                    Dim QQ As String = ""
                    For Each fact As Object In objFaction
                        Dim factName As String = GetSystem("name"":", "", fact.ToString)
                        Dim factState As String = GetSystem("state"":", "", fact.ToString)
                        Dim factGov As String = GetSystem("government"":", "", fact.ToString)
                        ' Influence is later joined with &, so unlike the coordinates it is
                        ' formatted with the current culture's decimal separator.
                        Dim factInf As Single = TryCDec(GetSystem("influence", 0!, fact.ToString), 0D)
                        Dim factAllegiance As String = GetSystem("allegiance"":", "", fact.ToString)
                        Dim factLastUpdate As Long = GetSystem("lastUpdate", 0L, fact.ToString)
                        ' lastUpdate becomes a DateTime and then an OLE Automation date, a Double
                        ' counting days with the time as a fraction.
                        Dim factDate As DateTime = UnixToDateTime(factLastUpdate)
                        Dim factODate As Double = factDate.ToOADate
                        ' Faction states default to upper-case "NONE", while the system-level
                        ' default above is "None".
                        If factState = "" Then factState = "NONE"
                        ' Each faction line reads
                        ' "id64:name;state;government;influence;allegiance;date", so consumers can
                        ' group factions by the id64 before the first colon.
                        QQ = id64 & ":" & factName & ";" & factState & ";" & factGov & ";" & factInf & ";" & factAllegiance & ";" & factODate
                        FactionArr(BlockID - 1).Add(QQ)
                    Next
                    sysFaction &= QQ & "]"
                End If

                Dim getPower As String = ""
                ' Matching on id64 followed by ":" keeps id 12 from matching an entry for 123;
                ' only the first match in PowerStr is used.
                Dim PwrIndex = PowerStr.FindIndex(Function(p As String) p.StartsWith(id64 & ":"))
                If Not PwrIndex = -1 Then
                    ' Takes the text between the first and second colons, so "123:Name" gives
                    ' "Name".
                    getPower = PowerStr(PwrIndex).Split(":"c)(1)
                End If

                ' Fix drops the fractional day, so an OA date of 45000.75 is stored as 45000.
                Dim sysCDate = ConvertDate(sysDate) : DateTimeToUnix(sysCDate) : Dim ODate As Double = Fix(sysCDate.ToOADate())

                ' Coordinates use the invariant culture so they always carry a dot. Population is
                ' written as a quoted string, while date is an unquoted whole-day number.
                Dim writeOut As String = "{""id64"":" & id64 & ",""name"":""" & sysName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & sysAllegiance & """,""government"":""" & sysGovenment & """,""economy"":""" & sysEconomy & """,""security"":""" & sysSecurity & """,""population"":""" & sysPopulation.ToString & """,""state"":""" & sysState & """,""controllingFaction"":""" & sysControllingFactionName & """,""power"":""" & getPower & """,""date"":" & ODate & "}"
                SystemArr(BlockID - 1).Add(writeOut)
            End If
            PP_Systems_BlockReady(BlockID) = True
        End If

    End Sub
    ''' <summary>
    ''' Block 15: same steps as block 14, reading ProcStrings(14) and writing to index 14 of both
    ''' output lists.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block15()

        Dim BlockID = 15

        ' Cleared before any work, so a reader of PP_Systems_BlockReady(15) sees False until this
        ' record has been handled.
        PP_Systems_BlockReady(BlockID) = False

        Dim SystemString = ProcStrings(BlockID - 1)

        If IsNothing(SystemString) Then
            PP_Systems_BlockReady(BlockID) = True
            Exit Sub
        Else
            If SystemString.Contains("id64") Then

                Dim a As Object
                ' Right, Left and Len are the Visual Basic string functions; only one trailing
                ' comma is removed.
                If Right(SystemString, 1) = "," Then
                    SystemString = Left(SystemString, Len(SystemString) - 1)
                End If
                ' Deserializing to Object yields a late-bound Json.NET value, which is why
                ' a("factions") and the For Each below compile.
                a = JsonConvert.DeserializeObject(Of Object)(SystemString)

                Dim sysName As String = GetSystem("name"":", "", a.ToString) : Dim sysID As String = "id64" : Dim id64 As Long = GetSystem(sysID, 0L, a.ToString) : Dim x As Single = TryCDec(GetSystem("x""", 0!, a.ToString), 0D) : Dim y As Single = TryCDec(GetSystem("y""", 0!, a.ToString), 0D) : Dim z As Single = TryCDec(Replace(GetSystem("z""", 0!, a.ToString), Environment.NewLine & "  }", ""), 0D)
                Dim sysAllegiance As String = GetSystem("allegiance"":", "", a.ToString) : Dim sysGovenment As String = GetSystem("government"":", "", a.ToString) : Dim sysEconomy As String = GetSystem("economy"":", "", a.ToString)
                If sysEconomy = "ul" Then sysEconomy = "None"
                Dim sysSecurity As String = GetSystem("security"":", "", a.ToString) : Dim sysPopulation As Long = Val(GetSystem("population", 0L, a.ToString))
                Dim sysDate As String = Replace(GetSystem("""date"":", "", a.ToString), """", "") : Dim sysState As String = GetSystem("state"":", "", a.ToString)
                If sysState = "ul" Then sysState = "None"
                ' Passing True and "}," makes GetSystem return a slice ending at the controlling
                ' faction's closing brace, which is then searched again.
                Dim sysControllingFaction As String = GetSystem("controllingFaction"":", "", a.ToString, True, "},") : Dim sysControllingFactionName As String = GetSystem("name"":", "", sysControllingFaction)
                Dim sysFaction As String = """factions"":[]"
                Dim objFaction As Object = a("factions")
                If Not IsNothing(objFaction) Then
                    sysFaction = "factions"":["
                    Dim QQ As String = ""
                    ' Each element's ToString is searched on its own, so keys from one faction
                    ' cannot be read into another.
                    For Each fact As Object In objFaction
                        Dim factName As String = GetSystem("name"":", "", fact.ToString)
                        Dim factState As String = GetSystem("state"":", "", fact.ToString)
                        Dim factGov As String = GetSystem("government"":", "", fact.ToString)
                        Dim factInf As Single = TryCDec(GetSystem("influence", 0!, fact.ToString), 0D)
                        Dim factAllegiance As String = GetSystem("allegiance"":", "", fact.ToString)
                        Dim factLastUpdate As Long = GetSystem("lastUpdate", 0L, fact.ToString)
                        Dim factDate As DateTime = UnixToDateTime(factLastUpdate)
                        Dim factODate As Double = factDate.ToOADate
                        If factState = "" Then factState = "NONE"
                        QQ = id64 & ":" & factName & ";" & factState & ";" & factGov & ";" & factInf & ";" & factAllegiance & ";" & factODate
                        FactionArr(BlockID - 1).Add(QQ)
                    Next
                    sysFaction &= QQ & "]"
                End If

                Dim getPower As String = ""
                ' PowerStr is searched linearly for every record, so the cost grows with its
                ' length.
                Dim PwrIndex = PowerStr.FindIndex(Function(p As String) p.StartsWith(id64 & ":"))
                If Not PwrIndex = -1 Then
                    getPower = PowerStr(PwrIndex).Split(":"c)(1)
                End If

                ' The date is truncated to whole days, the same as in block 14.
                Dim sysCDate = ConvertDate(sysDate) : DateTimeToUnix(sysCDate) : Dim ODate As Double = Fix(sysCDate.ToOADate())

                Dim writeOut As String = "{""id64"":" & id64 & ",""name"":""" & sysName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & sysAllegiance & """,""government"":""" & sysGovenment & """,""economy"":""" & sysEconomy & """,""security"":""" & sysSecurity & """,""population"":""" & sysPopulation.ToString & """,""state"":""" & sysState & """,""controllingFaction"":""" & sysControllingFactionName & """,""power"":""" & getPower & """,""date"":" & ODate & "}"
                SystemArr(BlockID - 1).Add(writeOut)
            End If
            ' Set only after both output lists have been appended to, so the flag marks complete
            ' output for the block.
            PP_Systems_BlockReady(BlockID) = True
        End If

    End Sub
    ''' <summary>
    ''' Block 16: identical steps, using ProcStrings(15), FactionArr(15), SystemArr(15) and flag 16.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block16()

        Dim BlockID = 16

        PP_Systems_BlockReady(BlockID) = False

        Dim SystemString = ProcStrings(BlockID - 1)

        ' Nothing in the slot leaves both output lists at index 15 untouched.
        If IsNothing(SystemString) Then
            PP_Systems_BlockReady(BlockID) = True
            Exit Sub
        Else
            If SystemString.Contains("id64") Then

                Dim a As Object
                If Right(SystemString, 1) = "," Then
                    SystemString = Left(SystemString, Len(SystemString) - 1)
                End If
                ' Parsing happens only after the "id64" check, so non-record text never reaches
                ' the deserializer.
                a = JsonConvert.DeserializeObject(Of Object)(SystemString)

                Dim sysName As String = GetSystem("name"":", "", a.ToString) : Dim sysID As String = "id64" : Dim id64 As Long = GetSystem(sysID, 0L, a.ToString) : Dim x As Single = TryCDec(GetSystem("x""", 0!, a.ToString), 0D) : Dim y As Single = TryCDec(GetSystem("y""", 0!, a.ToString), 0D) : Dim z As Single = TryCDec(Replace(GetSystem("z""", 0!, a.ToString), Environment.NewLine & "  }", ""), 0D)
                Dim sysAllegiance As String = GetSystem("allegiance"":", "", a.ToString) : Dim sysGovenment As String = GetSystem("government"":", "", a.ToString) : Dim sysEconomy As String = GetSystem("economy"":", "", a.ToString)
                If sysEconomy = "ul" Then sysEconomy = "None"
                Dim sysSecurity As String = GetSystem("security"":", "", a.ToString) : Dim sysPopulation As Long = Val(GetSystem("population", 0L, a.ToString))
                Dim sysDate As String = Replace(GetSystem("""date"":", "", a.ToString), """", "") : Dim sysState As String = GetSystem("state"":", "", a.ToString)
                If sysState = "ul" Then sysState = "None"
                ' The controlling faction contributes only its name to the summary; its other
                ' fields are not used.
                Dim sysControllingFaction As String = GetSystem("controllingFaction"":", "", a.ToString, True, "},") : Dim sysControllingFactionName As String = GetSystem("name"":", "", sysControllingFaction)
                Dim sysFaction As String = """factions"":[]"
                Dim objFaction As Object = a("factions")
                If Not IsNothing(objFaction) Then
                    sysFaction = "factions"":["
                    Dim QQ As String = ""
                    ' A system with an empty factions array adds no faction lines but still
                    ' produces its summary line.
                    For Each fact As Object In objFaction
                        Dim factName As String = GetSystem("name"":", "", fact.ToString)
                        Dim factState As String = GetSystem("state"":", "", fact.ToString)
                        Dim factGov As String = GetSystem("government"":", "", fact.ToString)
                        Dim factInf As Single = TryCDec(GetSystem("influence", 0!, fact.ToString), 0D)
                        Dim factAllegiance As String = GetSystem("allegiance"":", "", fact.ToString)
                        Dim factLastUpdate As Long = GetSystem("lastUpdate", 0L, fact.ToString)
                        Dim factDate As DateTime = UnixToDateTime(factLastUpdate)
                        Dim factODate As Double = factDate.ToOADate
                        If factState = "" Then factState = "NONE"
                        QQ = id64 & ":" & factName & ";" & factState & ";" & factGov & ";" & factInf & ";" & factAllegiance & ";" & factODate
                        FactionArr(BlockID - 1).Add(QQ)
                    Next
                    sysFaction &= QQ & "]"
                End If

                Dim getPower As String = ""
                ' When no entry matches, FindIndex returns -1 and power stays an empty string in
                ' the output.
                Dim PwrIndex = PowerStr.FindIndex(Function(p As String) p.StartsWith(id64 & ":"))
                If Not PwrIndex = -1 Then
                    getPower = PowerStr(PwrIndex).Split(":"c)(1)
                End If

                ' ConvertDate receives the quote-free date text extracted earlier.
                Dim sysCDate = ConvertDate(sysDate) : DateTimeToUnix(sysCDate) : Dim ODate As Double = Fix(sysCDate.ToOADate())

                Dim writeOut As String = "{""id64"":" & id64 & ",""name"":""" & sysName & """,""x"":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & sysAllegiance & """,""government"":""" & sysGovenment & """,""economy"":""" & sysEconomy & """,""security"":""" & sysSecurity & """,""population"":""" & sysPopulation.ToString & """,""state"":""" & sysState & """,""controllingFaction"":""" & sysControllingFactionName & """,""power"":""" & getPower & """,""date"":" & ODate & "}"
                SystemArr(BlockID - 1).Add(writeOut)
            End If
            ' Reached whether or not the text held a record, so every non-throwing run marks block
            ' 16 ready.
            PP_Systems_BlockReady(BlockID) = True
        End If

    End Sub

End Module
