' Three matching routines each take one line of system data from their own slot of ProcStrings,
' parse it as a JSON object, and read each field by text search with GetSystem. Each routine
' appends one rebuilt JSON line to SystemArr and one semicolon-separated line per faction to
' FactionArr. Block n reads and writes slot n - 1 of those arrays, but its completion flag is
' PP_Systems_BlockReady(n). That flag is cleared on entry and set again on each normal exit. Power
' ownership comes from the shared PowerStr list, matched by an id64 prefix through a local
' ExtractSystems_PPArgs instance, so each call has its own Id64.
Partial Module Paralell

    Partial Public Class ExtractSystems_PPArgs
        ''' <summary>
        ''' Assigned before each FindIndex call; the predicate reads it for every element it tests.
        ''' </summary>
        Public Id64 As Long

        ''' <summary>
        ''' True when the entry begins with the id followed by a colon. The colon keeps ids that
        ''' share leading digits apart: with Id64 = 12, "12:X" matches but "123:X" does not.
        ''' </summary>
        Public Function Pred_PowerIndex(P As String) As Boolean
            Return P.StartsWith(Id64 & ":")
        End Function
    End Class

    ''' <summary>
    ''' Works on slot 1 of ProcStrings, SystemArr and FactionArr. Lines without "id64" produce no
    ''' output but still mark the block ready.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block2()
        ' i selects the ready flag; every data array is indexed with i - 1.
        Dim i = 2
        PP_Systems_BlockReady(i) = False
        Dim CurrentString As String = ProcStrings(i - 1)
        ' An empty slot counts as finished work, so the flag is set before leaving.
        If IsNothing(CurrentString) Then
            PP_Systems_BlockReady(i) = True
            Exit Sub
        End If

        If CurrentString.Contains("id64") Then
            Dim JsonO As Object
            Dim S_PP_ExtractSystem_Args As New ExtractSystems_PPArgs
            ' A line ending in a comma is shortened by one character, so only the object text is
            ' handed to DeserializeObject.
            If Right(CurrentString, 1) = "," Then
                CurrentString = Left(CurrentString, Len(CurrentString) - 1)
            End If
            ' For an object this yields a JObject. Its ToString is indented JSON, and every
            ' GetSystem search below runs over that re-serialized text, not over the original
            ' line.
            JsonO = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(CurrentString)
            Dim name As String = GetSystem("name" + Chr(34) + ":", "", JsonO.ToString, False, "")
            Dim id64 As String = "id64"
            Dim _id64 As Long = Nothing
            _id64 = CLng(GetSystem(id64, _id64, JsonO.ToString(), False, ""))
            ' The key is x plus a closing quote, so it finds the "x" key and not any other x in
            ' the text; y and z work the same way.
            Dim x As String = "x"""
            Dim _x As Single = Nothing
            ' The Decimal is narrowed to Single, which keeps about seven significant digits:
            ' 12345.678 is stored as roughly 12345.68.
            _x = CDec(TryCDec(GetSystem(x, _x, JsonO.ToString, False, ""), 0))
            Dim y As String = "y"""
            Dim _y As Single = Nothing
            _y = CDec(TryCDec(GetSystem(y, _y, JsonO.ToString, False, ""), 0))
            Dim z As String = "z"""
            Dim _z As Single = Nothing
            ' In the indented text, the last coordinate can be followed by a newline, two spaces
            ' and the closing brace of its enclosing object. Removing that sequence leaves only
            ' the number for the conversion.
            _z = CDec(TryCDec(Replace(GetSystem(z, _z, JsonO.ToString, False, ""), Environment.NewLine + "  }", ""), 0))
            Dim allegiance As String = "allegiance" + Chr(34) + ":"
            Dim _allegiance As String = ""
            _allegiance = GetSystem(allegiance, _allegiance, JsonO.ToString, False, "")
            Dim government As String = "government" + Chr(34) + ":"
            Dim _government As String = ""
            _government = GetSystem(government, _government, JsonO.ToString, False, "")
            Dim economy As String = "economy" + Chr(34) + ":"
            Dim _economy As String = ""
            _economy = GetSystem(economy, _economy, JsonO.ToString, False, "")
            ' A search result of "ul" is stored as "None"; state gets the same treatment below.
            If _economy = "ul" Then _economy = "None"
            Dim security As String = "security" + Chr(34) + ":"
            Dim _security As String = ""
            _security = GetSystem(security, _security, JsonO.ToString, False, "")
            Dim population As String = "population"
            Dim _population As Long = Nothing
            ' Val reads the leading number and gives 0 when there is none, so a missing population
            ' becomes 0 instead of an error. The Double result is then converted to Long.
            _population = Val(GetSystem(population, _population, JsonO.ToString, False, ""))
            ' The key starts with a quote, so "lastUpdate": inside the faction entries cannot
            ' match, even though it also ends in date":.
            Dim _date As String = Chr(34) + "date" + Chr(34) + ":"
            Dim date_ As String = ""
            ' Quotes are stripped so that ConvertDate receives the bare value.
            date_ = Replace(GetSystem(_date, date_, JsonO.ToString, False, ""), Chr(34), "")
            Dim state As String = "state" + Chr(34) + ":"
            Dim state_ As String = ""
            state_ = GetSystem(state, state_, JsonO.ToString, False, "")
            If state_ = "ul" Then state_ = "None"
            Dim ControllingFaction As String = "controllingFaction" + Chr(34) + ":"
            Dim _ControllingFaction As String = ""
            ' The fragment returned here, not the whole system text, is searched for name": on the
            ' next line. The name found there therefore comes from the controlling faction entry
            ' and not from the system.
            _ControllingFaction = GetSystem(ControllingFaction, _ControllingFaction, JsonO.ToString, True, "},")
            Dim ConFacName As String = "name" + Chr(34) + ":"
            Dim ConFacName_ As String = ""
            ConFacName_ = GetSystem(ConFacName, ConFacName_, _ControllingFaction, False, "")
            Dim factions As String = Chr(34) + "factions" + Chr(34) + ":" + "[]"
            ' Indexing the JObject by a missing key returns Nothing, so a system without a
            ' factions property skips the loop and adds nothing to FactionArr.
            Dim j0 = JsonO("factions")
            If Not IsNothing(j0) Then
                factions = "factions" + Chr(34) + ":" + "["
                Dim facstr As String = ""
                ' Each faction element is searched as its own text, so keys belonging to other
                ' factions cannot be picked up.
                For Each fac In j0
                    Dim Fname As String = "name" + Chr(34) + ":"
                    Dim _Fname As String = ""
                    _Fname = GetSystem(Fname, _Fname, fac.ToString, False, "")
                    Dim Fstate As String = "state" + Chr(34) + ":"
                    Dim _Fstate As String = ""
                    _Fstate = GetSystem(Fstate, _Fstate, fac.ToString, False, "")
                    Dim Fgov As String = "government" + Chr(34) + ":"
                    Dim _Fgov As String = ""
                    _Fgov = GetSystem(Fgov, _Fgov, fac.ToString, False, "")
                    Dim Finf As String = "influence"
                    Dim _Finf As Single = Nothing
                    _Finf = CDec(TryCDec(GetSystem(Finf, _Finf, fac.ToString, False, ""), 0))
                    Dim Fallegiance As String = "allegiance" + Chr(34) + ":"
                    Dim _Fallegiance As String = ""
                    _Fallegiance = GetSystem(Fallegiance, _Fallegiance, fac.ToString, False, "")
                    Dim lastUpdate As String = "lastUpdate"
                    Dim _lastUpdate As Long = Nothing
                    ' CLng throws when lastUpdate is missing or not numeric. That ends the block
                    ' with its ready flag still False.
                    _lastUpdate = CLng(GetSystem(lastUpdate, _lastUpdate, fac.ToString, False, ""))
                    Dim LastUpFac As Date = UnixToDateTime(_lastUpdate)
                    ' An OLE Automation date: whole days, plus the time of day as a fraction.
                    Dim LUFac As Double = LastUpFac.ToOADate
                    ' An empty faction state is written as upper-case NONE, unlike the
                    ' system-level "None".
                    If _Fstate = "" Then _Fstate = "NONE"

                    ' The layout is id64:name;state;government;influence;allegiance;date. For id64
                    ' 5 and faction A with no state, the line starts "5:A;NONE;". _Finf and LUFac
                    ' are formatted by & with the current culture, so their decimal separator
                    ' follows the machine settings.
                    facstr = _id64 & ":" & _Fname & ";" & _Fstate & ";" & _Fgov & ";" & _Finf & ";" & _Fallegiance & ";" & LUFac
                    ' FactionArr(i - 1) grows by one line per faction element.
                    FactionArr(i - 1).Add(facstr)
                Next
                factions += facstr + "]"
            End If

            Dim pw = ""
            ' Must be set before FindIndex runs, because the predicate reads this field.
            S_PP_ExtractSystem_Args.Id64 = _id64
            ' FindIndex returns the index of the first match, or -1 when none matches. Only the
            ' first PowerStr entry for an id is used.
            Dim itm_pw_index As Integer = PowerStr.FindIndex(AddressOf S_PP_ExtractSystem_Args.Pred_PowerIndex)
            If itm_pw_index <> -1 Then
                ' Element 1 is the text between the first and second colons: "5:Power" gives
                ' "Power". With no match, pw stays empty and Root writes "power":"".
                pw = PowerStr(itm_pw_index).Split(":"c)(1)
            End If

            Dim D_SystemDate As Date = ConvertDate(date_)
            Dim SystemUnixDate As Long = DateTimeToUnix(D_SystemDate)
            ' Fix drops the fractional time, so the date is written as a whole day count: 45000.75
            ' becomes 45000.
            Dim SystemDate = Fix(D_SystemDate.ToOADate)

            ' population is written as a quoted string, while id64, the coordinates and date are
            ' written as bare numbers. The coordinates use the invariant number format.
            Dim Root As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & _id64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & name & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & _x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & _y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & _z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & _allegiance & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & _government & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & _economy & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & _security & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & _population.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & state_ & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & ConFacName_ & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & pw & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & SystemDate & "}"
            ' Blocks 2, 3 and 4 append to slots 1, 2 and 3, so no two of them add to the same
            ' list.
            SystemArr(i - 1).Add(Root)
        End If
        ' Set only after both arrays have been appended to, so a True flag means this block's
        ' output for the line is complete.
        PP_Systems_BlockReady(i) = True
    End Sub
    ''' <summary>
    ''' Same extraction as block 2, on slot 2 of the data arrays, with completion shown in
    ''' PP_Systems_BlockReady(3). Any change to parsing or output layout has to be repeated in every
    ''' block, or the lines in SystemArr and FactionArr will differ by slot.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block3()
        Dim i = 3
        PP_Systems_BlockReady(i) = False
        Dim CurrentString As String = ProcStrings(i - 1)
        ' A Nothing slot returns early with the flag already set.
        If IsNothing(CurrentString) Then
            PP_Systems_BlockReady(i) = True
            Exit Sub
        End If

        ' Only lines containing id64 are parsed; any other line adds nothing to SystemArr or
        ' FactionArr but still sets the ready flag.
        If CurrentString.Contains("id64") Then
            Dim JsonO As Object
            Dim S_PP_ExtractSystem_Args As New ExtractSystems_PPArgs
            If Right(CurrentString, 1) = "," Then
                CurrentString = Left(CurrentString, Len(CurrentString) - 1)
            End If
            ' Malformed JSON throws here, leaving PP_Systems_BlockReady(3) False.
            JsonO = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(CurrentString)
            Dim name As String = GetSystem("name" + Chr(34) + ":", "", JsonO.ToString, False, "")
            Dim id64 As String = "id64"
            Dim _id64 As Long = Nothing
            _id64 = CLng(GetSystem(id64, _id64, JsonO.ToString(), False, ""))
            Dim x As String = "x"""
            Dim _x As Single = Nothing
            _x = CDec(TryCDec(GetSystem(x, _x, JsonO.ToString, False, ""), 0))
            Dim y As String = "y"""
            Dim _y As Single = Nothing
            _y = CDec(TryCDec(GetSystem(y, _y, JsonO.ToString, False, ""), 0))
            Dim z As String = "z"""
            Dim _z As Single = Nothing
            _z = CDec(TryCDec(Replace(GetSystem(z, _z, JsonO.ToString, False, ""), Environment.NewLine + "  }", ""), 0))
            Dim allegiance As String = "allegiance" + Chr(34) + ":"
            Dim _allegiance As String = ""
            _allegiance = GetSystem(allegiance, _allegiance, JsonO.ToString, False, "")
            Dim government As String = "government" + Chr(34) + ":"
            Dim _government As String = ""
            _government = GetSystem(government, _government, JsonO.ToString, False, "")
            Dim economy As String = "economy" + Chr(34) + ":"
            Dim _economy As String = ""
            _economy = GetSystem(economy, _economy, JsonO.ToString, False, "")
            If _economy = "ul" Then _economy = "None"
            Dim security As String = "security" + Chr(34) + ":"
            Dim _security As String = ""
            _security = GetSystem(security, _security, JsonO.ToString, False, "")
            Dim population As String = "population"
            Dim _population As Long = Nothing
            _population = Val(GetSystem(population, _population, JsonO.ToString, False, ""))
            Dim _date As String = Chr(34) + "date" + Chr(34) + ":"
            Dim date_ As String = ""
            date_ = Replace(GetSystem(_date, date_, JsonO.ToString, False, ""), Chr(34), "")
            Dim state As String = "state" + Chr(34) + ":"
            Dim state_ As String = ""
            state_ = GetSystem(state, state_, JsonO.ToString, False, "")
            If state_ = "ul" Then state_ = "None"
            Dim ControllingFaction As String = "controllingFaction" + Chr(34) + ":"
            Dim _ControllingFaction As String = ""
            ' The True argument and the "}," text change what GetSystem returns for this key,
            ' compared with the plain field lookups around it.
            _ControllingFaction = GetSystem(ControllingFaction, _ControllingFaction, JsonO.ToString, True, "},")
            Dim ConFacName As String = "name" + Chr(34) + ":"
            Dim ConFacName_ As String = ""
            ConFacName_ = GetSystem(ConFacName, ConFacName_, _ControllingFaction, False, "")
            Dim factions As String = Chr(34) + "factions" + Chr(34) + ":" + "[]"
            Dim j0 = JsonO("factions")
            If Not IsNothing(j0) Then
                factions = "factions" + Chr(34) + ":" + "["
                Dim facstr As String = ""
                For Each fac In j0
                    Dim Fname As String = "name" + Chr(34) + ":"
                    Dim _Fname As String = ""
                    _Fname = GetSystem(Fname, _Fname, fac.ToString, False, "")
                    Dim Fstate As String = "state" + Chr(34) + ":"
                    Dim _Fstate As String = ""
                    _Fstate = GetSystem(Fstate, _Fstate, fac.ToString, False, "")
                    Dim Fgov As String = "government" + Chr(34) + ":"
                    Dim _Fgov As String = ""
                    _Fgov = GetSystem(Fgov, _Fgov, fac.ToString, False, "")
                    Dim Finf As String = "influence"
                    Dim _Finf As Single = Nothing
                    _Finf = CDec(TryCDec(GetSystem(Finf, _Finf, fac.ToString, False, ""), 0))
                    Dim Fallegiance As String = "allegiance" + Chr(34) + ":"
                    Dim _Fallegiance As String = ""
                    _Fallegiance = GetSystem(Fallegiance, _Fallegiance, fac.ToString, False, "")
                    Dim lastUpdate As String = "lastUpdate"
                    Dim _lastUpdate As Long = Nothing
                    _lastUpdate = CLng(GetSystem(lastUpdate, _lastUpdate, fac.ToString, False, ""))
                    Dim LastUpFac As Date = UnixToDateTime(_lastUpdate)
                    Dim LUFac As Double = LastUpFac.ToOADate
                    If _Fstate = "" Then _Fstate = "NONE"

                    facstr = _id64 & ":" & _Fname & ";" & _Fstate & ";" & _Fgov & ";" & _Finf & ";" & _Fallegiance & ";" & LUFac
                    FactionArr(i - 1).Add(facstr)
                Next
                factions += facstr + "]"
            End If

            Dim pw = ""
            S_PP_ExtractSystem_Args.Id64 = _id64
            ' Scans PowerStr from the start for each system, testing entries until the first whose
            ' text begins with this id and a colon.
            Dim itm_pw_index As Integer = PowerStr.FindIndex(AddressOf S_PP_ExtractSystem_Args.Pred_PowerIndex)
            If itm_pw_index <> -1 Then
                pw = PowerStr(itm_pw_index).Split(":"c)(1)
            End If

            Dim D_SystemDate As Date = ConvertDate(date_)
            Dim SystemUnixDate As Long = DateTimeToUnix(D_SystemDate)
            Dim SystemDate = Fix(D_SystemDate.ToOADate)

            ' Keys come in a fixed order from id64 to date. Factions are not part of this object;
            ' they go to FactionArr as separate lines.
            Dim Root As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & _id64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & name & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & _x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & _y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & _z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & _allegiance & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & _government & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & _economy & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & _security & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & _population.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & state_ & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & ConFacName_ & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & pw & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & SystemDate & "}"
            SystemArr(i - 1).Add(Root)
        End If
        ' Reached both for skipped lines and for parsed ones.
        PP_Systems_BlockReady(i) = True
    End Sub
    ''' <summary>
    ''' Third copy of the extraction, reading and writing slot 3 and reporting through
    ''' PP_Systems_BlockReady(4).
    ''' </summary>
    Public Sub C32_ExtractSystems_Block4()
        Dim i = 4
        ' Cleared first, so the flag reads False for as long as this block is working on its line.
        PP_Systems_BlockReady(i) = False
        Dim CurrentString As String = ProcStrings(i - 1)
        If IsNothing(CurrentString) Then
            PP_Systems_BlockReady(i) = True
            Exit Sub
        End If

        If CurrentString.Contains("id64") Then
            Dim JsonO As Object
            Dim S_PP_ExtractSystem_Args As New ExtractSystems_PPArgs
            If Right(CurrentString, 1) = "," Then
                CurrentString = Left(CurrentString, Len(CurrentString) - 1)
            End If
            ' The re-indented ToString of this object is the only text the system-level searches
            ' below use.
            JsonO = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(CurrentString)
            Dim name As String = GetSystem("name" + Chr(34) + ":", "", JsonO.ToString, False, "")
            Dim id64 As String = "id64"
            Dim _id64 As Long = Nothing
            _id64 = CLng(GetSystem(id64, _id64, JsonO.ToString(), False, ""))
            Dim x As String = "x"""
            Dim _x As Single = Nothing
            _x = CDec(TryCDec(GetSystem(x, _x, JsonO.ToString, False, ""), 0))
            Dim y As String = "y"""
            Dim _y As Single = Nothing
            _y = CDec(TryCDec(GetSystem(y, _y, JsonO.ToString, False, ""), 0))
            Dim z As String = "z"""
            Dim _z As Single = Nothing
            ' Without removing the trailing newline and brace, the conversion would receive extra
            ' characters after the number whenever z closes its object.
            _z = CDec(TryCDec(Replace(GetSystem(z, _z, JsonO.ToString, False, ""), Environment.NewLine + "  }", ""), 0))
            Dim allegiance As String = "allegiance" + Chr(34) + ":"
            Dim _allegiance As String = ""
            _allegiance = GetSystem(allegiance, _allegiance, JsonO.ToString, False, "")
            Dim government As String = "government" + Chr(34) + ":"
            Dim _government As String = ""
            _government = GetSystem(government, _government, JsonO.ToString, False, "")
            Dim economy As String = "economy" + Chr(34) + ":"
            Dim _economy As String = ""
            _economy = GetSystem(economy, _economy, JsonO.ToString, False, "")
            If _economy = "ul" Then _economy = "None"
            Dim security As String = "security" + Chr(34) + ":"
            Dim _security As String = ""
            _security = GetSystem(security, _security, JsonO.ToString, False, "")
            Dim population As String = "population"
            Dim _population As Long = Nothing
            _population = Val(GetSystem(population, _population, JsonO.ToString, False, ""))
            Dim _date As String = Chr(34) + "date" + Chr(34) + ":"
            Dim date_ As String = ""
            date_ = Replace(GetSystem(_date, date_, JsonO.ToString, False, ""), Chr(34), "")
            Dim state As String = "state" + Chr(34) + ":"
            Dim state_ As String = ""
            state_ = GetSystem(state, state_, JsonO.ToString, False, "")
            If state_ = "ul" Then state_ = "None"
            Dim ControllingFaction As String = "controllingFaction" + Chr(34) + ":"
            Dim _ControllingFaction As String = ""
            _ControllingFaction = GetSystem(ControllingFaction, _ControllingFaction, JsonO.ToString, True, "},")
            Dim ConFacName As String = "name" + Chr(34) + ":"
            Dim ConFacName_ As String = ""
            ConFacName_ = GetSystem(ConFacName, ConFacName_, _ControllingFaction, False, "")
            Dim factions As String = Chr(34) + "factions" + Chr(34) + ":" + "[]"
            ' Late-bound access on Object; the result is whatever Newtonsoft returns for the key,
            ' or Nothing when the key is absent.
            Dim j0 = JsonO("factions")
            If Not IsNothing(j0) Then
                factions = "factions" + Chr(34) + ":" + "["
                Dim facstr As String = ""
                For Each fac In j0
                    Dim Fname As String = "name" + Chr(34) + ":"
                    Dim _Fname As String = ""
                    _Fname = GetSystem(Fname, _Fname, fac.ToString, False, "")
                    Dim Fstate As String = "state" + Chr(34) + ":"
                    Dim _Fstate As String = ""
                    _Fstate = GetSystem(Fstate, _Fstate, fac.ToString, False, "")
                    Dim Fgov As String = "government" + Chr(34) + ":"
                    Dim _Fgov As String = ""
                    _Fgov = GetSystem(Fgov, _Fgov, fac.ToString, False, "")
                    Dim Finf As String = "influence"
                    Dim _Finf As Single = Nothing
                    _Finf = CDec(TryCDec(GetSystem(Finf, _Finf, fac.ToString, False, ""), 0))
                    Dim Fallegiance As String = "allegiance" + Chr(34) + ":"
                    Dim _Fallegiance As String = ""
                    _Fallegiance = GetSystem(Fallegiance, _Fallegiance, fac.ToString, False, "")
                    Dim lastUpdate As String = "lastUpdate"
                    Dim _lastUpdate As Long = Nothing
                    ' A faction whose lastUpdate cannot be converted stops the whole system line,
                    ' not just that faction. Faction lines already added to FactionArr(3) stay
                    ' there.
                    _lastUpdate = CLng(GetSystem(lastUpdate, _lastUpdate, fac.ToString, False, ""))
                    Dim LastUpFac As Date = UnixToDateTime(_lastUpdate)
                    Dim LUFac As Double = LastUpFac.ToOADate
                    If _Fstate = "" Then _Fstate = "NONE"

                    facstr = _id64 & ":" & _Fname & ";" & _Fstate & ";" & _Fgov & ";" & _Finf & ";" & _Fallegiance & ";" & LUFac
                    FactionArr(i - 1).Add(facstr)
                Next
                factions += facstr + "]"
            End If

            Dim pw = ""
            S_PP_ExtractSystem_Args.Id64 = _id64
            ' The lookup uses the Long _id64 through the predicate, so the id is compared in its
            ' default text form, with no separators.
            Dim itm_pw_index As Integer = PowerStr.FindIndex(AddressOf S_PP_ExtractSystem_Args.Pred_PowerIndex)
            If itm_pw_index <> -1 Then
                pw = PowerStr(itm_pw_index).Split(":"c)(1)
            End If

            Dim D_SystemDate As Date = ConvertDate(date_)
            Dim SystemUnixDate As Long = DateTimeToUnix(D_SystemDate)
            Dim SystemDate = Fix(D_SystemDate.ToOADate)

            ' name and the other string fields go between quotes exactly as GetSystem returned
            ' them; numbers are written bare.
            Dim Root As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & _id64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & name & Chr(34) & "," & Chr(34) & "x" & Chr(34) & ":" & _x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "y" & Chr(34) & ":" & _y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "z" & Chr(34) & ":" & _z.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & _allegiance & Chr(34) & "," & Chr(34) & "government" & Chr(34) & ":" & Chr(34) & _government & Chr(34) & "," & Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & _economy & Chr(34) & "," & Chr(34) & "security" & Chr(34) & ":" & Chr(34) & _security & Chr(34) & "," & Chr(34) & "population" & Chr(34) & ":" & Chr(34) & _population.ToString & Chr(34) & "," & Chr(34) & "state" & Chr(34) & ":" & Chr(34) & state_ & Chr(34) & "," & Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & ConFacName_ & Chr(34) & "," & Chr(34) & "power" & Chr(34) & ":" & Chr(34) & pw & Chr(34) & "," & Chr(34) & "date" & Chr(34) & ":" & SystemDate & "}"
            SystemArr(i - 1).Add(Root)
        End If
        ' Marks block 4 finished for the current line.
        PP_Systems_BlockReady(i) = True
    End Sub

End Module
