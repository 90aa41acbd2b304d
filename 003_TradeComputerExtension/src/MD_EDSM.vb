''' <summary>
''' Lookups in the online star database (EDSM) for systems the local database lacks or holds
''' incomplete. Both return through the shared data: Read_EDSM_Coordinates adds the star to
''' Ar_DBStars, Read_EDSM_Data reports its progress through RetCode, GlobalCounter and GlobalMax.
''' </summary>
Public Module MD_EDSM

    ''' <summary>
    ''' Reads a system's coordinates and adds it as a new star to Ar_DBStars, the star table and
    ''' VELRELIN_Stars.db, so that Stars_FindID finds it afterwards. "[]" (a system EDSM does not
    ''' know) or a failed request adds nothing. LookupsLeft is the number of lookups the caller still
    ''' has to make after this one; it goes into the log line.
    ''' </summary>
    Public Sub Read_EDSM_Coordinates(ByVal SystemName As String, ByVal LookupsLeft As Integer)
        Dim w As New Net.WebClient
        Dim json As String
        Dim url As String = EDSM_URL & "/api-v1/system/?systemName=" & Uri.EscapeDataString(SystemName) & "&showCoordinates=1"

        Try
            json = w.DownloadString(url)
        Catch ex As Exception
            Debug_EDDB_Log("EDSM: no answer for " & SystemName & " (" & ex.Message & ")")
            Exit Sub
        End Try

        If json = "[]" Then
            Debug_EDDB_Log("EDSM: " & SystemName & " is unknown")
            Exit Sub
        End If

        Dim Sys As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(json)
        Dim Coords As Object = Sys("coords")
        If IsNothing(Coords) Then Exit Sub

        ' New stars get the next id after the highest one, as in Add_NewStarSystem.
        AzDBStars += 1
        If UBound(Ar_DBStars, 1) < AzDBStars Then
            ReDimEx(Ar_DBStars, AzDBStars + 500, UBound(StarData, 1))
            If UBound(Ar_SystemContent, 1) < AzDBStars Then ReDimEx(Ar_SystemContent, AzDBStars + 500, UBound(Ar_SystemContent, 2))
        End If

        For n As Integer = 1 To UBound(StarData, 1)
            StarData(n) = Nothing
        Next
        StarData(1) = AzDBStars
        StarData(2) = UCase(CStr(Sys("name")))
        StarData(3) = CDbl(Coords("x"))
        StarData(4) = CDbl(Coords("y"))
        StarData(5) = CDbl(Coords("z"))
        ' The remaining fields get their empty values (0 or "").
        StarData_Check()

        For n As Integer = 1 To UBound(Ar_DBStars, 2)
            Ar_DBStars(AzDBStars, n) = StarData(n)
        Next
        Stars_AddEntry(AzDBStars)
        DB_StarSystems_AddEntry()

        Debug_EDDB_Log("EDSM: " & StarData(2) & " added as star " & AzDBStars & ", " & LookupsLeft & " lookups left")
    End Sub

    ''' <summary>
    ''' Completes the local record of the system SystemViewID from EDSM: its coordinates and the
    ''' class of its primary star where the local record has none, and the body ids and arrival
    ''' distances of its scanned bodies from the estimated-value list. RetCode: 1 connected,
    ''' 2 processing (GlobalCounter of GlobalMax bodies), 3 complete, -1 server down, -2 data
    ''' incomplete (system unknown to EDSM or bodies still without a body id).
    ''' </summary>
    Public Sub Read_EDSM_Data()
        Dim StarID As Integer = SystemViewID
        Dim SysName As String = CStr(Ar_DBStars(StarID, 2))

        ' Check_EDSM_System leaves EDSM_Readout empty when the request failed.
        If Check_EDSM_System(SysName) = False Then
            RetCode = -2
            Exit Sub
        End If
        If EDSM_Readout = "" Then
            RetCode = -1
            Exit Sub
        End If
        RetCode = 1

        Dim Sys As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(EDSM_Readout)
        Dim StarChanged As Boolean = False

        ' Coordinates are taken only when the local record has none.
        Dim Coords As Object = Sys("coords")
        If Not IsNothing(Coords) AndAlso IsUnset(Ar_DBStars(StarID, 3)) AndAlso IsUnset(Ar_DBStars(StarID, 4)) AndAlso IsUnset(Ar_DBStars(StarID, 5)) Then
            Ar_DBStars(StarID, 3) = CDbl(Coords("x"))
            Ar_DBStars(StarID, 4) = CDbl(Coords("y"))
            Ar_DBStars(StarID, 5) = CDbl(Coords("z"))
            StarChanged = True
        End If

        ' The primary star's type reads like "K (Yellow-Orange) Star"; the part before " (" is the
        ' class code of Ar_DBStarTypes column 2. Types without such a code leave the class unknown.
        Dim Primary As Object = Sys("primaryStar")
        If Not IsNothing(Primary) AndAlso IsUnset(Ar_DBStars(StarID, 8)) Then
            Dim TypeCode As String = UCase(Split(CStr(Primary("type")), " (")(0))
            For ts As Integer = 1 To CInt(AzStarTypes)
                If Ar_DBStarTypes(ts, 2) = TypeCode Then
                    Ar_DBStars(StarID, 8) = Ar_DBStarTypes(ts, 1)
                    StarChanged = True
                    Exit For
                End If
            Next
        End If

        If StarChanged Then
            Stars_ModEntry(StarID)
            AddData_StarData(StarID)
            DB_StarSystems_ModEntry()
        End If

        ' Estimated value: the list of valuable bodies carries each body's id and distance.
        Dim w As New Net.WebClient
        Dim json As String
        Try
            json = w.DownloadString(EDSM_URL & "/api-system-v1/estimated-value/?systemName=" & Uri.EscapeDataString(SysName))
        Catch ex As Exception
            RetCode = -1
            Exit Sub
        End Try

        Dim Bodies As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(json)("valuableBodies")
        If IsNothing(Bodies) Then
            RetCode = -2
            Exit Sub
        End If

        GlobalCounter = 0
        GlobalMax = Bodies.Count
        RetCode = 2

        For i As Integer = 0 To Bodies.Count - 1
            GlobalCounter = i + 1
            Dim BodyName As String = UCase(CStr(Bodies(i)("bodyName")))
            For b As Integer = 1 To AzCartoBodies
                If Ar_CartoBodies(b, 1) = StarID AndAlso UCase(CStr(Ar_CartoBodies(b, 3))) = BodyName Then
                    Dim BodyChanged As Boolean = False
                    If IsUnset(Ar_CartoBodies(b, 23)) AndAlso Not IsNothing(Bodies(i)("bodyId")) Then
                        Ar_CartoBodies(b, 23) = CInt(Bodies(i)("bodyId"))
                        BodyChanged = True
                    End If
                    If IsUnset(Ar_CartoBodies(b, 4)) AndAlso Not IsNothing(Bodies(i)("distance")) Then
                        Ar_CartoBodies(b, 4) = CDec(Bodies(i)("distance"))
                        BodyChanged = True
                    End If
                    If BodyChanged Then
                        ' The update finds the stored row by StarID and the old body name.
                        BodyNameOld = Ar_CartoBodies(b, 3)
                        AddData_CartoBodyData(b)
                        DB_CartoBodies_ModEntry()
                    End If
                    Exit For
                End If
            Next
        Next

        ' Bodies of this system that still have no body id cannot be placed on the map.
        For b As Integer = 1 To AzCartoBodies
            If Ar_CartoBodies(b, 1) = StarID AndAlso IsUnset(Ar_CartoBodies(b, 23)) Then
                RetCode = -2
                Exit Sub
            End If
        Next
        RetCode = 3
    End Sub

    ''' <summary>
    ''' True for a field the local record leaves empty: DBNull, Nothing or 0.
    ''' </summary>
    Private Function IsUnset(ByVal Value As Object) As Boolean
        Return IsDBNull(Value) OrElse IsNothing(Value) OrElse Val(Value) = 0
    End Function

End Module
