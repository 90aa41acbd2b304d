' Updates the ninth slice of the station table Ar_DBRegMarkets from per-station JSON text, so that
' several block routines can run side by side, each using its own CoreID. A station is refreshed
' when its JSON updated_at is newer than the stored value, or when RenewData is set. Its row is
' then copied into this core's own Mdata scratch row, rebuilt field by field from the JSON, and
' written back. Progress is added to the shared AzProcessed and ProcTicks counters with
' interlocked calls. PP_Station_BlockReady(9) is set once the slice ends or AbortUpdate stops it.
Imports System.Data.SQLite
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Module MD_Parallel
    Public Sub C32_Station_Block9()
        Dim x, LastStation As Integer
        Dim StartTime, EndTime As Date
        Dim span As TimeSpan
        Dim xz As Object
        Dim JSON_Now, Search As String
        Dim istart, iend, CoreID As Integer
        CoreID = 9
        ' The ready flag is cleared first, so anything polling it sees this block as busy until
        ' the last line of the routine sets it again.
        PP_Station_BlockReady(CoreID) = False
        ' The highest used core runs to AzArr so the remainder of an uneven split is still
        ' covered; the other cores stop at the end of their own slice of BR stations.
        If UsedCPUCores = CoreID Then
            LastStation = AzArr
        Else
            LastStation = BR * CoreID
        End If
        ' With BR = 100 this core handles stations 801 to 900, or 801 to AzArr if it is the last
        ' core.
        For x = BR * (CoreID - 1) + 1 To LastStation
            StartTime = Now
            ' StationStr is indexed from zero while the table rows start at one, hence x - 1.
            JSON_Now = StationStr(x - 1)
            If IsNothing(JSON_Now) = False Then
                NoUpdate(CoreID) = False
                Dim DB_Updated As Integer = Ar_DBRegMarkets(x, 34)
                Dim JSON_Updated As Integer = 0
                JSON_Updated = GetSystem("updated_at", JSON_Updated, JSON_Now, "")
                ' Column 34 holds the stored timestamp, and a station whose JSON is not newer is
                ' skipped. When it is newer, the new value is stored so the copy below carries it.
                If DB_Updated >= JSON_Updated And RenewData = False Then
                    NoUpdate(CoreID) = True
                Else
                    Ar_DBRegMarkets(x, 34) = JSON_Updated
                End If
                If NoUpdate(CoreID) = False Then
                    ' Mdata starts as a copy of the whole row, so any column not rebuilt below
                    ' keeps its stored value when the row is written back.
                    For y = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CoreID, y) = Ar_DBRegMarkets(x, y)
                    Next
                    DoUpdate = True

                    Dim FacGo As String = ""
                    FacGo = GetSystem("government""", FacGo, JSON_Now, "")
                    Mdata(CoreID, 28) = FacGo

                    Dim FacA As Integer = 0
                    FacA = GetSystem("allegiance", FacA, JSON_Now, "")
                    Mdata(CoreID, 6) = FacA

                    ' The type column is only filled when it is still 0; a stored type is never
                    ' overwritten.
                    If Mdata(CoreID, 12) = 0 Then
                        Dim [type] As Integer = 0
                        [type] = GetSystem("type", [type], JSON_Now, "")
                        Mdata(CoreID, 12) = [type]
                    End If

                    Dim hbm As Boolean = False
                    ' GetSystem returns the value with its quotes, which are stripped so CBool
                    ' sees plain True or False text; the same pattern repeats for each service
                    ' flag below.
                    hbm = CBool(Replace$(GetSystem("has_blackmarket", hbm, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If hbm = True Then
                        Mdata(CoreID, 18) = 1
                    Else
                        Mdata(CoreID, 18) = 0
                    End If
                    Dim hf As Boolean = False
                    hf = CBool(Replace$(GetSystem("has_refuel", hf, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If hf = True Then
                        Mdata(CoreID, 13) = 1
                    Else
                        Mdata(CoreID, 13) = 0
                    End If
                    Dim hra As Boolean = False
                    hra = CBool(Replace$(GetSystem("has_rearm", hra, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If hra = True Then
                        Mdata(CoreID, 15) = 1
                    Else
                        Mdata(CoreID, 15) = 0
                    End If
                    Dim hr As Boolean = False
                    hr = CBool(Replace$(GetSystem("has_repair", hr, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If hr = True Then
                        Mdata(CoreID, 14) = 1
                    Else
                        Mdata(CoreID, 14) = 0
                    End If
                    Dim hmt As Boolean = False
                    hmt = CBool(Replace$(GetSystem("has_material_trader", hmt, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If hmt = True Then
                        Mdata(CoreID, 36) = 1
                    Else
                        Mdata(CoreID, 36) = 0
                    End If
                    Dim htb As Boolean = False
                    htb = CBool(Replace$(GetSystem("has_technology_broker", htb, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If htb = True Then
                        Mdata(CoreID, 35) = 1
                    Else
                        Mdata(CoreID, 35) = 0
                    End If
                    Dim hif As Boolean = False
                    hif = CBool(Replace$(GetSystem("has_interstellar_factors", hif, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If hif = True Then
                        Mdata(CoreID, 31) = 1
                    Else
                        Mdata(CoreID, 31) = 0
                    End If

                    Dim ho As Boolean = False
                    Dim sm As String = "selling_modules"
                    ho = CBool(Replace$(GetSystem("has_outfitting", ho, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If ho = True Then
                        Mdata(CoreID, 16) = 1
                        ' Adding the key length plus 3 steps over the closing quote, the colon and
                        ' the opening bracket, so istart points at the first character inside the
                        ' list.
                        istart = InStr(JSON_Now, sm, vbBinaryCompare) + Len(sm) + 3
                        ' Here iend is one past the closing bracket, so the length iend - istart -
                        ' 1 takes just the list contents. An empty list clears the outfitting flag
                        ' even when has_outfitting is true.
                        iend = InStr(Mid$(JSON_Now, istart), "]", vbBinaryCompare) + istart
                        Search = Mid$(JSON_Now, istart, iend - istart - 1)
                        If Search = "" Then
                            Mdata(CoreID, 16) = 0
                            Mdata(CoreID, 39) = ""
                        Else
                            Mdata(CoreID, 16) = 1
                            Mdata(CoreID, 39) = Search
                        End If
                    Else
                        Mdata(CoreID, 16) = 0
                        Mdata(CoreID, 39) = ""
                    End If

                    Dim hs As Boolean = False
                    Dim ss As String = "selling_ships"
                    Dim Value As Long = 0
                    hs = CBool(Replace$(GetSystem("has_shipyard", hs, JSON_Now, ""), Chr(34), "", , , vbBinaryCompare))
                    If hs = True Then
                        Mdata(CoreID, 17) = 1
                        Value = GetSystem(ss, Value, JSON_Now, "")
                        Mdata(CoreID, 21) = Value
                    Else
                        Mdata(CoreID, 17) = 0
                        Mdata(CoreID, 21) = 0
                    End If

                    Dim Economy1 As String
                    Dim Economy2 As String
                    Dim Ec As String = "economies"
                    istart = InStr(JSON_Now, Ec, vbBinaryCompare) + Len(Ec) + 3
                    ' Unlike the modules case, iend here is the bracket's own position, so the
                    ' length is iend - istart.
                    iend = InStr(Mid$(JSON_Now, istart), "]", vbBinaryCompare) - 1 + istart
                    Search = Replace$(Mid$(JSON_Now, istart, iend - istart), Chr(34), "", , , vbBinaryCompare)
                    If IsNothing(Search) = False Then
                        Dim pos As String() = Search.Split(","c)
                        ' With quotes removed, a list such as 1,2 gives Economy1 = 1 and Economy2
                        ' = 2. An empty list gives 0 for both, and a single entry gives 0 for the
                        ' second.
                        If pos(0) = "" Then
                            Economy1 = "0"
                            Economy2 = "0"
                        Else
                            Economy1 = pos(0)
                            If pos.Length > 1 Then Economy2 = pos(1) Else Economy2 = "0"
                        End If
                    Else
                        Economy1 = "0"
                        Economy2 = "0"
                    End If
                    Mdata(CoreID, 7) = CInt(Economy1)
                    Mdata(CoreID, 8) = CInt(Economy2)

                    Dim cf As String = "controllingFaction"
                    Dim FacF As String = ""
                    Dim ss2 As String = "states"
                    Dim FacS As String = ""
                    FacF = GetSystem(cf, FacF, JSON_Now, "")
                    ' The faction state is only read when a controlling faction was found;
                    ' otherwise both columns are emptied.
                    If FacF <> "" Then
                        Mdata(CoreID, 26) = FacF
                        FacS = UCase(GetSystem(ss2, FacS, JSON_Now, ""))
                        Mdata(CoreID, 27) = FacS
                    Else
                        Mdata(CoreID, 26) = ""
                        Mdata(CoreID, 27) = ""
                    End If

                    ' The mask is rebuilt from scratch on each refresh. It collects every player
                    ' ship whose two columns match this market's columns 4 and 2.
                    xz = 0
                    For py = 1 To AzPlayerShips
                        If Ar_PlayerShips(py, 4) = Ar_DBRegMarkets(x, 4) And Ar_PlayerShips(py, 5) = Ar_DBRegMarkets(x, 2) Then
                            ' Each matching ship sets bit 2^id. Ships with ids 1 and 3 give 2 + 8
                            ' = 10.
                            xz = xz Or CLng(2 ^ Ar_PlayerShips(py, 2))
                        End If
                    Next
                    Mdata(CoreID, 19) = xz

                    ' The first rare whose column 8 matches this market's column 38 supplies
                    ' column 20. If none matches, the copied value stays.
                    For ra As Long = 1 To AzRares
                        If Ar_DBRares(ra, 8) = Ar_DBRegMarkets(x, 38) Then
                            Mdata(CoreID, 20) = Ar_DBRares(ra, 1)
                            Exit For
                        End If
                    Next

                    Dim pc As String = "prohibitedCommodities"
                    Search = ""
                    istart = InStr(JSON_Now, pc, vbBinaryCompare) + Len(pc) + 3
                    iend = InStr(Mid$(JSON_Now, istart), "]", vbBinaryCompare) - 1 + istart
                    ' An empty list leaves iend equal to istart, so column 37 gets an empty
                    ' string.
                    If iend > istart Then
                        Search = Replace$(Mid$(JSON_Now, istart, iend - istart), Chr(34), "", , , vbBinaryCompare)
                        Mdata(CoreID, 37) = Search
                    Else
                        Mdata(CoreID, 37) = Search
                    End If

                    Mdata(CoreID, 34) = Ar_DBRegMarkets(x, 34)

                    ' The scratch row is written back over the table row only after all fields are
                    ' built.
                    For z = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(x, z) = Mdata(CoreID, z)
                    Next

                End If
            End If
            ' An abort leaves the loop before the timing and counter updates, so the station just
            ' processed is not counted.
            If AbortUpdate = True Then Exit For
            EndTime = Now
            span = EndTime.Subtract(StartTime)
            ' ProcTicks and AzProcessed are shared by all cores, so they are updated with
            ' interlocked calls rather than plain additions.
            Threading.Interlocked.Add(ProcTicks, span.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' The ready flag is set whether the loop ended normally or through AbortUpdate.
        PP_Station_BlockReady(CoreID) = True
    End Sub
End Module
