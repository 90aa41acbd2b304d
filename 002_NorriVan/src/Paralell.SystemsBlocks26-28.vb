' Turns one line of ProcStrings per block into a system record. Blocks 26, 27 and 28 each read
' ProcStrings(Block - 1) and parse it with Newtonsoft.Json. Each adds one JSON text record to
' SystemArr(Block - 1) and one faction line per faction to FactionArr(Block - 1).
' PP_Systems_BlockReady(Block) is cleared on entry and set again at the end, so a caller can wait
' on each block on its own. The "power" field is looked up in PowerStr, which ExtractStations
' fills for the same system id, so it is empty unless that step has already added an entry. The
' three bodies are identical apart from the Block constant, so they must change together.
Partial Module Paralell

    Sub C32_ExtractSystems_Block26()
        Dim Block As Integer = 26
        ' Cleared before anything is read, so a caller polling PP_Systems_BlockReady(26) waits
        ' until this line is finished.
        PP_Systems_BlockReady(Block) = False
        Dim JsonStr As String = ProcStrings(Block - 1)
        ' A slot holding Nothing counts as done at once and adds nothing to SystemArr or
        ' FactionArr.
        If IsNothing(JsonStr) Then
            PP_Systems_BlockReady(Block) = True
            Exit Sub
        End If
        ' A line without "id64" adds no record but still marks the block ready below.
        If JsonStr.Contains("id64") Then
            Dim JsonObject As Object
            Dim SysName As String
            Dim SysID64 As Long
            Dim sX, sY, sZ As Single
            Dim sAllegiance, sGovernment, sEconomy, sState As String
            Dim sSecurity As String
            Dim sPopulation As Long
            Dim sDate As String
            Dim sControllingFaction, sControllingName, sFactions As String
            Dim JsonFactions As Object
            Dim fFaction, fAllegiance, fGovernment, fState As String
            Dim fInfluence As Single
            Dim fLastUpdate As Long
            Dim PowerText As String
            Dim sUpdatedAt As DateTime
            ' A trailing comma is cut off so the line parses as a single JSON object.
            If Right(JsonStr, 1) = "," Then JsonStr = Left(JsonStr, Len(JsonStr) - 1)
            ' Deserializing to Object yields a Newtonsoft JObject. There is no Try here, so a line
            ' that fails to parse throws out of this method with the ready flag still False.
            JsonObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JsonStr)
            ' Each field is looked up by GetSystem in the indented text of JsonObject, using the
            ' key followed by a quote, and mostly a colon, as the search text.
            SysName = GetSystem("name" & Chr(34) & ":", "", JsonObject.ToString)
            SysID64 = GetSystem("id64", CLng(0), JsonObject.ToString)
            sX = CSng(TryCDec(GetSystem("x" & Chr(34), CSng(0), JsonObject.ToString)))
            sY = CSng(TryCDec(GetSystem("y" & Chr(34), CSng(0), JsonObject.ToString)))
            ' The z value has a line break and an indented closing brace stripped from it before
            ' conversion, since that text can follow z in the indented output.
            sZ = CSng(TryCDec(Replace(GetSystem("z" & Chr(34), CSng(0), JsonObject.ToString), Environment.NewLine & "  }", "")))
            sAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", JsonObject.ToString)
            sGovernment = GetSystem("government" & Chr(34) & ":", "", JsonObject.ToString)
            sEconomy = GetSystem("economy" & Chr(34) & ":", "", JsonObject.ToString)
            ' An economy read as "ul" is stored as "None". The system state gets the same mapping
            ' below.
            If sEconomy = "ul" Then sEconomy = "None"
            sSecurity = GetSystem("security" & Chr(34) & ":", "", JsonObject.ToString)
            ' Val keeps only the leading number of the text and gives 0 when the text does not
            ' start with one.
            sPopulation = Val(GetSystem("population", CLng(0), JsonObject.ToString))
            ' Quotes are stripped so that ConvertDate gets the bare date text.
            sDate = Replace(GetSystem(Chr(34) & "date" & Chr(34) & ":", "", JsonObject.ToString), Chr(34), "")
            sState = GetSystem("state" & Chr(34) & ":", "", JsonObject.ToString)
            If sState = "ul" Then sState = "None"
            ' The controlling faction's part of the text is cut out first. The "name" read from it
            ' on the next line is therefore the faction's name, not the system's.
            sControllingFaction = GetSystem("controllingFaction" & Chr(34) & ":", "", JsonObject.ToString, True, "},")
            sControllingName = GetSystem("name" & Chr(34) & ":", "", sControllingFaction)
            sFactions = Chr(34) & "factions" & Chr(34) & ":[]"
            ' Indexing the JObject gives Nothing when the line has no "factions" property, and
            ' then no faction lines are added.
            JsonFactions = JsonObject("factions")
            If Not IsNothing(JsonFactions) Then
                sFactions = "factions" & Chr(34) & ":" & Chr(91)
                Dim TempStr2 As String = ""
                For Each fac In JsonFactions
                    fFaction = GetSystem("name" & Chr(34) & ":", "", fac.ToString)
                    fState = GetSystem("state" & Chr(34) & ":", "", fac.ToString)
                    fGovernment = GetSystem("government" & Chr(34) & ":", "", fac.ToString)
                    fInfluence = CSng(TryCDec(GetSystem("influence", CSng(0), fac.ToString)))
                    fAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", fac.ToString)
                    fLastUpdate = GetSystem("lastUpdate", CLng(0), fac.ToString)
                    ' lastUpdate goes through UnixToDateTime and is kept as an OLE Automation
                    ' date. That is a Double day count whose fraction is the time of day, so noon
                    ' adds 0.5.
                    Dim FDate As DateTime = UnixToDateTime(fLastUpdate)
                    Dim LastUpdate As Double = FDate.ToOADate

                    ' A missing faction state is written as "NONE" in capitals, unlike the "None"
                    ' used for the system's economy and state.
                    If fState = "" Then fState = "NONE"
                    ' Faction line layout is
                    ' id64:name;state;government;influence;allegiance;lastUpdate, for example
                    ' 12:Alpha Group;Boom;Democracy;0.4;Federation;45000.5. Influence and
                    ' lastUpdate are joined in the current culture's number format.
                    TempStr2 = SysID64 & ":" & fFaction & ";" & fState & ";" & fGovernment & ";" & fInfluence & ";" & fAllegiance & ";" & LastUpdate
                    FactionArr(Block - 1).Add(TempStr2)
                Next
                sFactions = sFactions & TempStr2 & Chr(93)
            End If
            PowerText = ""
            ' The ":" after the id keeps system 12 from matching an entry that starts "123:".
            Dim PowerIndex As Integer = PowerStr.FindIndex(Function(P As String) P.StartsWith(SysID64 & ":"))
            If PowerIndex <> -1 Then
                ' Only the text between the first and second colon of the entry is kept as the
                ' power name.
                PowerText = PowerStr(PowerIndex).Split(CChar(":"))(1)
            End If
            sUpdatedAt = ConvertDate(sDate)
            Dim Unix As Long = DateTimeToUnix(sUpdatedAt)
            ' Fix drops the time of day, so an OADate of 45000.75 is stored as 45000. The "date"
            ' field is therefore a whole number with no decimal separator.
            Dim ODate As Double = Fix(sUpdatedAt.ToOADate)

            ' Coordinates use the invariant culture, so they always carry a "." separator.
            ' Population is written as a quoted string, and text values are inserted exactly as
            ' read.
            Dim sysstr As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & SysID64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & SysName & Chr(34) & "," &
                    Chr(34) & "x" & Chr(34) & ":" & sX.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "y" & Chr(34) & ":" & sY.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "z" & Chr(34) & ":" & sZ.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & sAllegiance & Chr(34) & "," &
                    Chr(34) & "government" & Chr(34) & ":" & Chr(34) & sGovernment & Chr(34) & "," &
                    Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & sEconomy & Chr(34) & "," &
                    Chr(34) & "security" & Chr(34) & ":" & Chr(34) & sSecurity & Chr(34) & "," &
                    Chr(34) & "population" & Chr(34) & ":" & Chr(34) & sPopulation.ToString & Chr(34) & "," &
                    Chr(34) & "state" & Chr(34) & ":" & Chr(34) & sState & Chr(34) & "," &
                    Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & sControllingName & Chr(34) & "," &
                    Chr(34) & "power" & Chr(34) & ":" & Chr(34) & PowerText & Chr(34) & "," &
                    Chr(34) & "date" & Chr(34) & ":" & ODate & "}"
            ' Each block appends to its own list, SystemArr(25) for block 26, and adds at most one
            ' record per call.
            SystemArr(Block - 1).Add(sysstr)
        End If
        ' Reached on both the no-"id64" path and the parsed path, but not when an exception is
        ' thrown above.
        PP_Systems_BlockReady(Block) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 26 for ProcStrings(26). It adds to SystemArr(26) and FactionArr(26) and
    ''' signals through PP_Systems_BlockReady(27).
    ''' </summary>
    Sub C32_ExtractSystems_Block27()
        Dim Block As Integer = 27
        PP_Systems_BlockReady(Block) = False
        Dim JsonStr As String = ProcStrings(Block - 1)
        If IsNothing(JsonStr) Then
            PP_Systems_BlockReady(Block) = True
            Exit Sub
        End If
        If JsonStr.Contains("id64") Then
            Dim JsonObject As Object
            Dim SysName As String
            Dim SysID64 As Long
            Dim sX, sY, sZ As Single
            Dim sAllegiance, sGovernment, sEconomy, sState As String
            Dim sSecurity As String
            Dim sPopulation As Long
            Dim sDate As String
            Dim sControllingFaction, sControllingName, sFactions As String
            Dim JsonFactions As Object
            Dim fFaction, fAllegiance, fGovernment, fState As String
            Dim fInfluence As Single
            Dim fLastUpdate As Long
            Dim PowerText As String
            Dim sUpdatedAt As DateTime
            If Right(JsonStr, 1) = "," Then JsonStr = Left(JsonStr, Len(JsonStr) - 1)
            JsonObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JsonStr)
            SysName = GetSystem("name" & Chr(34) & ":", "", JsonObject.ToString)
            ' id64 heads the record, starts each faction line and forms the PowerStr lookup key,
            ' so all three join on this one value.
            SysID64 = GetSystem("id64", CLng(0), JsonObject.ToString)
            sX = CSng(TryCDec(GetSystem("x" & Chr(34), CSng(0), JsonObject.ToString)))
            sY = CSng(TryCDec(GetSystem("y" & Chr(34), CSng(0), JsonObject.ToString)))
            sZ = CSng(TryCDec(Replace(GetSystem("z" & Chr(34), CSng(0), JsonObject.ToString), Environment.NewLine & "  }", "")))
            sAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", JsonObject.ToString)
            sGovernment = GetSystem("government" & Chr(34) & ":", "", JsonObject.ToString)
            sEconomy = GetSystem("economy" & Chr(34) & ":", "", JsonObject.ToString)
            If sEconomy = "ul" Then sEconomy = "None"
            sSecurity = GetSystem("security" & Chr(34) & ":", "", JsonObject.ToString)
            sPopulation = Val(GetSystem("population", CLng(0), JsonObject.ToString))
            sDate = Replace(GetSystem(Chr(34) & "date" & Chr(34) & ":", "", JsonObject.ToString), Chr(34), "")
            sState = GetSystem("state" & Chr(34) & ":", "", JsonObject.ToString)
            If sState = "ul" Then sState = "None"
            sControllingFaction = GetSystem("controllingFaction" & Chr(34) & ":", "", JsonObject.ToString, True, "},")
            sControllingName = GetSystem("name" & Chr(34) & ":", "", sControllingFaction)
            sFactions = Chr(34) & "factions" & Chr(34) & ":[]"
            ' The factions list comes from the parsed object. Each entry's fields are then read
            ' from that entry's own text, so a key is never matched in a neighbouring faction or
            ' in the system fields.
            JsonFactions = JsonObject("factions")
            If Not IsNothing(JsonFactions) Then
                sFactions = "factions" & Chr(34) & ":" & Chr(91)
                Dim TempStr2 As String = ""
                For Each fac In JsonFactions
                    fFaction = GetSystem("name" & Chr(34) & ":", "", fac.ToString)
                    fState = GetSystem("state" & Chr(34) & ":", "", fac.ToString)
                    fGovernment = GetSystem("government" & Chr(34) & ":", "", fac.ToString)
                    fInfluence = CSng(TryCDec(GetSystem("influence", CSng(0), fac.ToString)))
                    fAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", fac.ToString)
                    fLastUpdate = GetSystem("lastUpdate", CLng(0), fac.ToString)
                    Dim FDate As DateTime = UnixToDateTime(fLastUpdate)
                    Dim LastUpdate As Double = FDate.ToOADate

                    If fState = "" Then fState = "NONE"
                    TempStr2 = SysID64 & ":" & fFaction & ";" & fState & ";" & fGovernment & ";" & fInfluence & ";" & fAllegiance & ";" & LastUpdate
                    FactionArr(Block - 1).Add(TempStr2)
                Next
                sFactions = sFactions & TempStr2 & Chr(93)
            End If
            PowerText = ""
            Dim PowerIndex As Integer = PowerStr.FindIndex(Function(P As String) P.StartsWith(SysID64 & ":"))
            If PowerIndex <> -1 Then
                PowerText = PowerStr(PowerIndex).Split(CChar(":"))(1)
            End If
            ' The "date" field of the record is derived only from this DateTime. Each faction
            ' keeps its own lastUpdate time instead.
            sUpdatedAt = ConvertDate(sDate)
            Dim Unix As Long = DateTimeToUnix(sUpdatedAt)
            Dim ODate As Double = Fix(sUpdatedAt.ToOADate)

            Dim sysstr As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & SysID64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & SysName & Chr(34) & "," &
                    Chr(34) & "x" & Chr(34) & ":" & sX.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "y" & Chr(34) & ":" & sY.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "z" & Chr(34) & ":" & sZ.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & sAllegiance & Chr(34) & "," &
                    Chr(34) & "government" & Chr(34) & ":" & Chr(34) & sGovernment & Chr(34) & "," &
                    Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & sEconomy & Chr(34) & "," &
                    Chr(34) & "security" & Chr(34) & ":" & Chr(34) & sSecurity & Chr(34) & "," &
                    Chr(34) & "population" & Chr(34) & ":" & Chr(34) & sPopulation.ToString & Chr(34) & "," &
                    Chr(34) & "state" & Chr(34) & ":" & Chr(34) & sState & Chr(34) & "," &
                    Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & sControllingName & Chr(34) & "," &
                    Chr(34) & "power" & Chr(34) & ":" & Chr(34) & PowerText & Chr(34) & "," &
                    Chr(34) & "date" & Chr(34) & ":" & ODate & "}"
            SystemArr(Block - 1).Add(sysstr)
        End If
        PP_Systems_BlockReady(Block) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 26 for ProcStrings(27), adding to SystemArr(27) and FactionArr(27).
    ''' </summary>
    Sub C32_ExtractSystems_Block28()
        Dim Block As Integer = 28
        ' The ready flags are indexed by Block itself (28), while ProcStrings, SystemArr and
        ' FactionArr use Block - 1.
        PP_Systems_BlockReady(Block) = False
        Dim JsonStr As String = ProcStrings(Block - 1)
        If IsNothing(JsonStr) Then
            PP_Systems_BlockReady(Block) = True
            Exit Sub
        End If
        If JsonStr.Contains("id64") Then
            Dim JsonObject As Object
            Dim SysName As String
            Dim SysID64 As Long
            Dim sX, sY, sZ As Single
            Dim sAllegiance, sGovernment, sEconomy, sState As String
            Dim sSecurity As String
            Dim sPopulation As Long
            Dim sDate As String
            Dim sControllingFaction, sControllingName, sFactions As String
            Dim JsonFactions As Object
            Dim fFaction, fAllegiance, fGovernment, fState As String
            Dim fInfluence As Single
            Dim fLastUpdate As Long
            Dim PowerText As String
            Dim sUpdatedAt As DateTime
            If Right(JsonStr, 1) = "," Then JsonStr = Left(JsonStr, Len(JsonStr) - 1)
            JsonObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JsonStr)
            SysName = GetSystem("name" & Chr(34) & ":", "", JsonObject.ToString)
            SysID64 = GetSystem("id64", CLng(0), JsonObject.ToString)
            sX = CSng(TryCDec(GetSystem("x" & Chr(34), CSng(0), JsonObject.ToString)))
            sY = CSng(TryCDec(GetSystem("y" & Chr(34), CSng(0), JsonObject.ToString)))
            sZ = CSng(TryCDec(Replace(GetSystem("z" & Chr(34), CSng(0), JsonObject.ToString), Environment.NewLine & "  }", "")))
            sAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", JsonObject.ToString)
            sGovernment = GetSystem("government" & Chr(34) & ":", "", JsonObject.ToString)
            sEconomy = GetSystem("economy" & Chr(34) & ":", "", JsonObject.ToString)
            If sEconomy = "ul" Then sEconomy = "None"
            sSecurity = GetSystem("security" & Chr(34) & ":", "", JsonObject.ToString)
            sPopulation = Val(GetSystem("population", CLng(0), JsonObject.ToString))
            sDate = Replace(GetSystem(Chr(34) & "date" & Chr(34) & ":", "", JsonObject.ToString), Chr(34), "")
            sState = GetSystem("state" & Chr(34) & ":", "", JsonObject.ToString)
            If sState = "ul" Then sState = "None"
            sControllingFaction = GetSystem("controllingFaction" & Chr(34) & ":", "", JsonObject.ToString, True, "},")
            sControllingName = GetSystem("name" & Chr(34) & ":", "", sControllingFaction)
            sFactions = Chr(34) & "factions" & Chr(34) & ":[]"
            JsonFactions = JsonObject("factions")
            If Not IsNothing(JsonFactions) Then
                sFactions = "factions" & Chr(34) & ":" & Chr(91)
                Dim TempStr2 As String = ""
                For Each fac In JsonFactions
                    fFaction = GetSystem("name" & Chr(34) & ":", "", fac.ToString)
                    fState = GetSystem("state" & Chr(34) & ":", "", fac.ToString)
                    fGovernment = GetSystem("government" & Chr(34) & ":", "", fac.ToString)
                    fInfluence = CSng(TryCDec(GetSystem("influence", CSng(0), fac.ToString)))
                    fAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", fac.ToString)
                    fLastUpdate = GetSystem("lastUpdate", CLng(0), fac.ToString)
                    Dim FDate As DateTime = UnixToDateTime(fLastUpdate)
                    Dim LastUpdate As Double = FDate.ToOADate

                    If fState = "" Then fState = "NONE"
                    TempStr2 = SysID64 & ":" & fFaction & ";" & fState & ";" & fGovernment & ";" & fInfluence & ";" & fAllegiance & ";" & LastUpdate
                    FactionArr(Block - 1).Add(TempStr2)
                Next
                sFactions = sFactions & TempStr2 & Chr(93)
            End If
            PowerText = ""
            ' When several PowerStr entries start with this id, FindIndex returns the first one.
            Dim PowerIndex As Integer = PowerStr.FindIndex(Function(P As String) P.StartsWith(SysID64 & ":"))
            If PowerIndex <> -1 Then
                PowerText = PowerStr(PowerIndex).Split(CChar(":"))(1)
            End If
            sUpdatedAt = ConvertDate(sDate)
            Dim Unix As Long = DateTimeToUnix(sUpdatedAt)
            Dim ODate As Double = Fix(sUpdatedAt.ToOADate)

            Dim sysstr As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & SysID64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & SysName & Chr(34) & "," &
                    Chr(34) & "x" & Chr(34) & ":" & sX.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "y" & Chr(34) & ":" & sY.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "z" & Chr(34) & ":" & sZ.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & sAllegiance & Chr(34) & "," &
                    Chr(34) & "government" & Chr(34) & ":" & Chr(34) & sGovernment & Chr(34) & "," &
                    Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & sEconomy & Chr(34) & "," &
                    Chr(34) & "security" & Chr(34) & ":" & Chr(34) & sSecurity & Chr(34) & "," &
                    Chr(34) & "population" & Chr(34) & ":" & Chr(34) & sPopulation.ToString & Chr(34) & "," &
                    Chr(34) & "state" & Chr(34) & ":" & Chr(34) & sState & Chr(34) & "," &
                    Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & sControllingName & Chr(34) & "," &
                    Chr(34) & "power" & Chr(34) & ":" & Chr(34) & PowerText & Chr(34) & "," &
                    Chr(34) & "date" & Chr(34) & ":" & ODate & "}"
            ' One call handles one line, so SystemArr(27) grows by exactly one record for each
            ' parsed line that contains "id64".
            SystemArr(Block - 1).Add(sysstr)
        End If
        PP_Systems_BlockReady(Block) = True
    End Sub
End Module
