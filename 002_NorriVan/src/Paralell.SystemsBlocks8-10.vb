' Turns one prepared JSON text per block into a flattened system record plus one record per
' faction. Each Block sub reads ProcStrings at index BlockNum - 1 and parses it with Newtonsoft.
' It then reads the fields from the parsed object's indented text through GetSystem and looks the
' system's power up in the shared PowerStr list. Results go to FactionArr and SystemArr at that
' same index. PP_Systems_BlockReady, indexed by BlockNum itself, is cleared on entry and set again
' on return, including when the input is Nothing or has no id64. The three subs differ only in
' BlockNum, so no two of them write the same list or flag slot.
Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports System.IO.Compression
Imports Microsoft.VisualBasic
Imports System.Math

Partial Module Paralell
    ''' <summary>
    ''' The data lists are indexed by block number minus one, while the ready flag is indexed by the
    ''' block number itself, so block 8 uses slot 7 of the lists and slot 8 of the flags.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block8()
        Dim BlockNum As Integer = 8
        ' Cleared first so the flag never reads as done while this block is being filled; if any
        ' later step throws, the sub leaves before the last line and the flag stays False.
        PP_Systems_BlockReady(BlockNum) = False
        Dim CB As String = ProcStrings(BlockNum - 1)
        ' A missing string counts as finished with no output.
        If IsNothing(CB) Then PP_Systems_BlockReady(BlockNum) = True : Exit Sub
        ' Text without id64 adds nothing but still reaches the final line that marks the block
        ' ready.
        If CB.Contains("id64") = True Then
            Dim jsondes As Object
            ' One trailing comma is removed because JsonConvert treats any text after the closing
            ' brace as an error.
            If Strings.Right(CB, 1) = "," Then
                CB = Strings.Left(CB, Len(CB) - 1)
            End If
            ' Deserializing to Object gives a Newtonsoft token, so jsondes.ToString yields
            ' indented JSON text and jsondes("factions") is resolved by late binding.
            jsondes = JsonConvert.DeserializeObject(Of Object)(CB)

            Dim cname As String = "id64"
            Dim CSeparator As String = Chr(34) & ":"
            ' The fields below are read from jsondes.ToString, the re-serialized indented text,
            ' not from the token's properties, and that text is rebuilt on each call.
            Dim cidname As String = GetSystem("name" & CSeparator, "", jsondes.ToString)
            Dim cid64 As Long = GetSystem(cname, 0L, jsondes.ToString)
            ' Coordinates pass through TryCDec and are stored as Single, so they keep about seven
            ' significant digits when written back out.
            Dim x As Single = (TryCDec(GetSystem("x" & Chr(34), 0, jsondes.ToString), 0))
            Dim y As Single = (TryCDec(GetSystem("y" & Chr(34), 0, jsondes.ToString), 0))
            ' The text taken after z can carry a line break and the two-space-indented closing
            ' brace of the coordinates object; both are stripped so the number converts.
            Dim z As Single = (TryCDec(Replace(GetSystem("z" & Chr(34), 0, jsondes.ToString), Environment.NewLine & "  }", "", 1, -1, CompareMethod.Binary), 0))
            Dim allegiance As String = GetSystem("allegiance" & CSeparator, "", jsondes.ToString)
            Dim government As String = GetSystem("government" & CSeparator, "", jsondes.ToString)
            Dim economy As String = GetSystem("economy" & CSeparator, "", jsondes.ToString)
            ' A value read as ul is written out as None.
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security" & CSeparator, "", jsondes.ToString)
            ' Val reads leading numeric text and returns 0 when there is none, so a missing or
            ' non-numeric population becomes 0.
            Dim population As Long = Val(GetSystem("population", 0, jsondes.ToString))
            ' The key begins with a quote, so it matches only a key named exactly date and not
            ' lastUpdate; quotes are then stripped so ConvertDate receives bare text.
            Dim sDate As String = Replace(GetSystem(Chr(34) & "date" & CSeparator, "", jsondes.ToString), Chr(34), "")
            Dim sState As String = GetSystem("state" & CSeparator, "", jsondes.ToString)
            If sState = "ul" Then sState = "None"

            ' Read with an extra flag and an end marker of a closing brace plus comma; the faction
            ' name is then searched only inside this text, so the system's own name key is not
            ' picked up.
            Dim controllingFaction As String = GetSystem("controllingFaction" & CSeparator, "", jsondes.ToString, True, "}" & Chr(44))
            Dim cidn As String = GetSystem("name" & CSeparator, "", controllingFaction)

            Dim FString As String = Chr(34) & "factions" & Chr(34) & ":[]"
            ' A Newtonsoft object returns Nothing for an absent key, so a system without factions
            ' skips the loop and adds no faction records.
            Dim facs = jsondes("factions")

            If Not IsNothing(facs) Then
                FString = "factions" & Chr(34) & ":["
                Dim FacString As String = ""

                For Each xy In facs
                    Dim fname As String = GetSystem("name" & CSeparator, "", xy.ToString)
                    Dim ffs As String = GetSystem("state" & CSeparator, "", xy.ToString)
                    Dim fgov As String = GetSystem("government" & CSeparator, "", xy.ToString)
                    Dim fin As Single = (TryCDec(GetSystem("influence", 0, xy.ToString), 0))
                    Dim fal As String = GetSystem("allegiance" & CSeparator, "", xy.ToString)
                    ' lastUpdate is taken as Unix seconds and turned into an OLE Automation date,
                    ' a Double whose whole part counts days and whose fraction is the time of day.
                    Dim FSYSDate As Long = GetSystem("lastUpdate", 0L, xy.ToString)
                    Dim fsd4 = UnixToDateTime(FSYSDate)
                    Dim fDT As Double = fsd4.ToOADate

                    ' An empty faction state becomes NONE in capitals, unlike the None used for
                    ' the system's economy and state.
                    If ffs = "" Then ffs = "NONE"
                    ' For example, id 123 with faction Alpha, empty state, Cooperative, influence
                    ' 0.25, Independent and date 45000.5 gives
                    ' 123:Alpha;NONE;Cooperative;0.25;Independent;45000.5.
                    FacString = cid64 & ":" & fname & ";" & ffs & ";" & fgov & ";" & fin & ";" & fal & ";" & fDT
                    FactionArr(BlockNum - 1).Add(FacString)
                Next

                FString = FString & FacString & "]"

            End If

            Dim curpower As String = ""
            ' PowerStr entries take the form id64:power. The first entry beginning with this id
            ' and its colon wins, and the text between its first and second colon is the power.
            ' With no match, power stays empty.
            Dim PindexMaster As Integer = PowerStr.FindIndex(Function(ps) ps.StartsWith(cid64 & ":"))
            If PindexMaster <> -1 Then curpower = PowerStr(PindexMaster).Split(":")(1)

            Dim convertedDate As DateTime = ConvertDate(sDate)
            Dim unixtime As Long = DateTimeToUnix(convertedDate)
            ' Fix drops the time of day, so an OLE date of 45000.75 is written as 45000 and the
            ' system record carries only the day.
            Dim oadate As Double = Fix(convertedDate.ToOADate)

            ' The record is built by hand as one JSON object: coordinates use the invariant
            ' culture so the decimal separator is always a period, id64 is a bare number,
            ' population is a quoted string, and date is the whole-day number from above.
            Dim coordsF As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & cid64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & cidname & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & allegiance & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & government & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & economy & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & security & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & population.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & sState & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & cidn & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & curpower & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & oadate & "}"

            ' The finished line goes to this block's own SystemArr list, after its factions were
            ' added to FactionArr.
            SystemArr(BlockNum - 1).Add(coordsF)

        End If
        ' Reached both after a record is added and when the text lacks id64.
        PP_Systems_BlockReady(BlockNum) = True
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same steps as C32_ExtractSystems_Block8 with BlockNum 9, so it reads ProcStrings(8), fills
    ''' FactionArr(8) and SystemArr(8) and flags PP_Systems_BlockReady(9).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block9()
        Dim BlockNum As Integer = 9
        PP_Systems_BlockReady(BlockNum) = False
        Dim CB As String = ProcStrings(BlockNum - 1)
        ' The single-line If sets the flag and leaves in one statement, so nothing else runs for
        ' an empty slot.
        If IsNothing(CB) Then PP_Systems_BlockReady(BlockNum) = True : Exit Sub
        If CB.Contains("id64") = True Then
            Dim jsondes As Object
            If Strings.Right(CB, 1) = "," Then
                CB = Strings.Left(CB, Len(CB) - 1)
            End If
            jsondes = JsonConvert.DeserializeObject(Of Object)(CB)

            Dim cname As String = "id64"
            Dim CSeparator As String = Chr(34) & ":"
            Dim cidname As String = GetSystem("name" & CSeparator, "", jsondes.ToString)
            ' The id is converted to Long from GetSystem's result; the same number prefixes every
            ' faction line and is the PowerStr lookup key.
            Dim cid64 As Long = GetSystem(cname, 0L, jsondes.ToString)
            Dim x As Single = (TryCDec(GetSystem("x" & Chr(34), 0, jsondes.ToString), 0))
            Dim y As Single = (TryCDec(GetSystem("y" & Chr(34), 0, jsondes.ToString), 0))
            Dim z As Single = (TryCDec(Replace(GetSystem("z" & Chr(34), 0, jsondes.ToString), Environment.NewLine & "  }", "", 1, -1, CompareMethod.Binary), 0))
            Dim allegiance As String = GetSystem("allegiance" & CSeparator, "", jsondes.ToString)
            Dim government As String = GetSystem("government" & CSeparator, "", jsondes.ToString)
            Dim economy As String = GetSystem("economy" & CSeparator, "", jsondes.ToString)
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security" & CSeparator, "", jsondes.ToString)
            Dim population As Long = Val(GetSystem("population", 0, jsondes.ToString))
            Dim sDate As String = Replace(GetSystem(Chr(34) & "date" & CSeparator, "", jsondes.ToString), Chr(34), "")
            Dim sState As String = GetSystem("state" & CSeparator, "", jsondes.ToString)
            If sState = "ul" Then sState = "None"

            Dim controllingFaction As String = GetSystem("controllingFaction" & CSeparator, "", jsondes.ToString, True, "}" & Chr(44))
            Dim cidn As String = GetSystem("name" & CSeparator, "", controllingFaction)

            Dim FString As String = Chr(34) & "factions" & Chr(34) & ":[]"
            Dim facs = jsondes("factions")

            If Not IsNothing(facs) Then
                FString = "factions" & Chr(34) & ":["
                Dim FacString As String = ""

                ' One line per faction is added to FactionArr; FacString is overwritten on each
                ' pass.
                For Each xy In facs
                    Dim fname As String = GetSystem("name" & CSeparator, "", xy.ToString)
                    Dim ffs As String = GetSystem("state" & CSeparator, "", xy.ToString)
                    Dim fgov As String = GetSystem("government" & CSeparator, "", xy.ToString)
                    ' Influence stays a Single; when joined into FacString with &, it and fDT are
                    ' formatted with the current culture, unlike the coordinates in the system
                    ' record.
                    Dim fin As Single = (TryCDec(GetSystem("influence", 0, xy.ToString), 0))
                    Dim fal As String = GetSystem("allegiance" & CSeparator, "", xy.ToString)
                    Dim FSYSDate As Long = GetSystem("lastUpdate", 0L, xy.ToString)
                    Dim fsd4 = UnixToDateTime(FSYSDate)
                    Dim fDT As Double = fsd4.ToOADate

                    If ffs = "" Then ffs = "NONE"
                    FacString = cid64 & ":" & fname & ";" & ffs & ";" & fgov & ";" & fin & ";" & fal & ";" & fDT
                    FactionArr(BlockNum - 1).Add(FacString)
                Next

                FString = FString & FacString & "]"

            End If

            Dim curpower As String = ""
            ' Keeping the colon in the prefix stops id 12 from matching an entry for id 123;
            ' FindIndex scans the whole list from the start for each system.
            Dim PindexMaster As Integer = PowerStr.FindIndex(Function(ps) ps.StartsWith(cid64 & ":"))
            If PindexMaster <> -1 Then curpower = PowerStr(PindexMaster).Split(":")(1)

            Dim convertedDate As DateTime = ConvertDate(sDate)
            Dim unixtime As Long = DateTimeToUnix(convertedDate)
            Dim oadate As Double = Fix(convertedDate.ToOADate)

            Dim coordsF As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & cid64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & cidname & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & allegiance & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & government & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & economy & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & security & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & population.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & sState & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & cidn & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & curpower & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & oadate & "}"

            SystemArr(BlockNum - 1).Add(coordsF)

        End If
        ' Set on the same path whether or not a record was produced.
        PP_Systems_BlockReady(BlockNum) = True
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same steps again with BlockNum 10, touching ProcStrings(9), FactionArr(9), SystemArr(9) and
    ''' PP_Systems_BlockReady(10).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block10()
        Dim BlockNum As Integer = 10
        PP_Systems_BlockReady(BlockNum) = False
        Dim CB As String = ProcStrings(BlockNum - 1)
        If IsNothing(CB) Then PP_Systems_BlockReady(BlockNum) = True : Exit Sub
        If CB.Contains("id64") = True Then
            Dim jsondes As Object
            ' Only one trailing comma is removed; any other text after the object still makes
            ' deserialization throw, leaving the flag False.
            If Strings.Right(CB, 1) = "," Then
                CB = Strings.Left(CB, Len(CB) - 1)
            End If
            jsondes = JsonConvert.DeserializeObject(Of Object)(CB)

            Dim cname As String = "id64"
            Dim CSeparator As String = Chr(34) & ":"
            Dim cidname As String = GetSystem("name" & CSeparator, "", jsondes.ToString)
            Dim cid64 As Long = GetSystem(cname, 0L, jsondes.ToString)
            Dim x As Single = (TryCDec(GetSystem("x" & Chr(34), 0, jsondes.ToString), 0))
            Dim y As Single = (TryCDec(GetSystem("y" & Chr(34), 0, jsondes.ToString), 0))
            Dim z As Single = (TryCDec(Replace(GetSystem("z" & Chr(34), 0, jsondes.ToString), Environment.NewLine & "  }", "", 1, -1, CompareMethod.Binary), 0))
            Dim allegiance As String = GetSystem("allegiance" & CSeparator, "", jsondes.ToString)
            Dim government As String = GetSystem("government" & CSeparator, "", jsondes.ToString)
            Dim economy As String = GetSystem("economy" & CSeparator, "", jsondes.ToString)
            ' Economy and state share the ul-to-None rule, while an empty faction state below
            ' becomes NONE instead.
            If economy = "ul" Then economy = "None"
            Dim security As String = GetSystem("security" & CSeparator, "", jsondes.ToString)
            Dim population As Long = Val(GetSystem("population", 0, jsondes.ToString))
            Dim sDate As String = Replace(GetSystem(Chr(34) & "date" & CSeparator, "", jsondes.ToString), Chr(34), "")
            Dim sState As String = GetSystem("state" & CSeparator, "", jsondes.ToString)
            If sState = "ul" Then sState = "None"

            Dim controllingFaction As String = GetSystem("controllingFaction" & CSeparator, "", jsondes.ToString, True, "}" & Chr(44))
            Dim cidn As String = GetSystem("name" & CSeparator, "", controllingFaction)

            Dim FString As String = Chr(34) & "factions" & Chr(34) & ":[]"
            Dim facs = jsondes("factions")

            If Not IsNothing(facs) Then
                FString = "factions" & Chr(34) & ":["
                Dim FacString As String = ""

                For Each xy In facs
                    Dim fname As String = GetSystem("name" & CSeparator, "", xy.ToString)
                    Dim ffs As String = GetSystem("state" & CSeparator, "", xy.ToString)
                    Dim fgov As String = GetSystem("government" & CSeparator, "", xy.ToString)
                    Dim fin As Single = (TryCDec(GetSystem("influence", 0, xy.ToString), 0))
                    Dim fal As String = GetSystem("allegiance" & CSeparator, "", xy.ToString)
                    Dim FSYSDate As Long = GetSystem("lastUpdate", 0L, xy.ToString)
                    Dim fsd4 = UnixToDateTime(FSYSDate)
                    Dim fDT As Double = fsd4.ToOADate

                    If ffs = "" Then ffs = "NONE"
                    FacString = cid64 & ":" & fname & ";" & ffs & ";" & fgov & ";" & fin & ";" & fal & ";" & fDT
                    FactionArr(BlockNum - 1).Add(FacString)
                Next

                FString = FString & FacString & "]"

            End If

            Dim curpower As String = ""
            Dim PindexMaster As Integer = PowerStr.FindIndex(Function(ps) ps.StartsWith(cid64 & ":"))
            If PindexMaster <> -1 Then curpower = PowerStr(PindexMaster).Split(":")(1)

            ' ConvertDate gets the unquoted date text; the result reaches the record only through
            ' the whole-day number.
            Dim convertedDate As DateTime = ConvertDate(sDate)
            Dim unixtime As Long = DateTimeToUnix(convertedDate)
            Dim oadate As Double = Fix(convertedDate.ToOADate)

            Dim coordsF As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & cid64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & cidname & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & allegiance & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & government & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & economy & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & security & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & population.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & sState & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & cidn & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & curpower & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & oadate & "}"

            ' Factions for this system are already in FactionArr(9) by the time its record is
            ' added to SystemArr(9).
            SystemArr(BlockNum - 1).Add(coordsF)

        End If
        ' Every path that does not throw ends here or at the early exit above, so the flag is
        ' always set again.
        PP_Systems_BlockReady(BlockNum) = True
        Exit Sub
    End Sub
End Module
