''' <summary>
''' Appends and updates rows of the in-memory logbook table Ar_DBLogbook, which has AzLogbook rows
''' laid out as 1 sequence number, 2 date serial, 3 UTC time text, 4 star name, 5 location text, 6
''' jump distance and 7 extra text. Add_Logbook_Entry builds a new row from Current, and
''' Mod_Logbook_Entry rewrites the newest row once names become known. Both pass the row to
''' AddData_LogbookData and then to a database call, and refresh the logbook view if it is open.
''' Both do nothing while VELRELIN_start is set.
''' </summary>
Public Module MD_Logbook

#Region "Logbook"
    Public Sub Add_Logbook_Entry()
        ' Nothing is logged while VELRELIN_start is set.
        If VELRELIN_start = False Then
            Dim Time As DateTime = DateTime.UtcNow.AddYears(1286) 'Conversion into E:D popular dimension (Year 3300)
            Dim iDate As Long
            Dim [CDate] As String = DateTime.UtcNow.ToString("HH:mm:ss")
            Dim iAzLB As Long

            ' Fix keeps only the day part of the OLE date, so 45000.75 becomes 45000; the time of
            ' day goes separately into column 3.
            iDate = CLng(Fix(Time.ToOADate))
            iAzLB = AzLogbook
            If AzLogbook > 0 Then
                ' The previous row's star name is resolved back to an ID, so the system-change
                ' test below compares against the last logged system.
                CLB_StarID = Stars_FindID(Ar_DBLogbook(AzLogbook, 4), 0)
            End If
            AzLogbook += 1
            If AzLogbook > (iAzLB + 1) Then
                AzLogbook = iAzLB + 1
                Exit Sub
            End If

            ' The first row allocates the table, and later rows grow it through ReDimEx; columns
            ' run up to UBound(LogData).
            If AzLogbook = 1 Then
                ReDim Ar_DBLogbook(AzLogbook, UBound(LogData))
            Else
                ReDimEx(Ar_DBLogbook, CInt(AzLogbook), UBound(LogData))
            End If
            Ar_DBLogbook(AzLogbook, 1) = AzLogbook
            Ar_DBLogbook(AzLogbook, 2) = iDate
            Ar_DBLogbook(AzLogbook, 3) = [CDate]
            Ar_DBLogbook(AzLogbook, 4) = Ar_DBStars(Current.StarID, 2)
            Ar_DBLogbook(AzLogbook, 5) = Current.Locationname
            Ar_DBLogbook(AzLogbook, 6) = 0
            Ar_DBLogbook(AzLogbook, 7) = ""

            ' On a new system the jump distance is recorded, and the location starts as CL_SSE;
            ' the market name and then the stored name overwrite it, so the stored name wins.
            If Current.StarID <> CLB_StarID Then
                Ar_DBLogbook(AzLogbook, 5) = CL_SSE
                Ar_DBLogbook(AzLogbook, 6) = Ship_JDistance
                CLB_LocName = CL_SSE
                If Current.MarketName <> "" Then
                    Ar_DBLogbook(AzLogbook, 5) = UCase(Current.MarketName)
                    CLB_LocName = Current.MarketName
                End If
                If Current.Storedname <> "" Then
                    Ar_DBLogbook(AzLogbook, 5) = UCase(Current.Storedname)
                    CLB_LocName = UCase(Current.Storedname)
                End If
            Else
                ' Within the same system, later matches overwrite earlier ones: landed marker with
                ' coordinates, then location name, market name, then the stored name when StoredID
                ' is non-zero.
                If Current.ShipState = CL_Landed Then
                    Ar_DBLogbook(AzLogbook, 5) = CL_Landed
                    Ar_DBLogbook(AzLogbook, 7) = "LAT: " & Current.Latitude & vbNewLine &
                                                 "LON: " & Current.Longitude
                Else
                    Ar_DBLogbook(AzLogbook, 5) = ""
                End If
                If Current.Locationname <> "" Then
                    Ar_DBLogbook(AzLogbook, 5) = UCase(Current.Locationname)
                    CLB_LocName = Current.Locationname
                End If
                If Current.MarketName <> "" Then
                    Ar_DBLogbook(AzLogbook, 5) = UCase(Current.MarketName)
                    CLB_LocName = Current.MarketName
                End If
                If Current.StoredID <> 0 Then
                    Ar_DBLogbook(AzLogbook, 5) = UCase(Current.Storedname)
                    CLB_LocName = UCase(Current.Storedname)
                End If
            End If
            AddData_LogbookData(CInt(AzLogbook))
            DB_Logbook_AddEntry()
            ' Set after saving so that the next call compares against this system.
            CLB_StarID = Current.StarID
            If Panel_Navigation.FRM_Logbook.Visible Then
                Panel_Navigation.Filter_Logbook()
                Panel_Navigation.Show_Logbook()
            End If
        End If
    End Sub

    Public Sub Mod_Logbook_Entry()
        If VELRELIN_start = False Then
            ' Rewrites row AzLogbook in place, so Add_Logbook_Entry must already have created it.
            Ar_DBLogbook(AzLogbook, 4) = Ar_DBStars(Current.StarID, 2)

            Ar_DBLogbook(AzLogbook, 5) = Current.Locationname
            ' A market name takes precedence over a stored name: it fills an unset Locationname on
            ' Current and returns before the stored name is checked.
            If Current.MarketName <> "" Then
                If IsNothing(Current.Locationname) Then
                    Current.Locationname = CStr(Current.MarketName)
                End If
                Ar_DBLogbook(AzLogbook, 5) = Current.Locationname

                AddData_LogbookData(CInt(AzLogbook))
                DB_Logbook_ModEntry()
                If Panel_Navigation.FRM_Logbook.Visible Then
                    Panel_Navigation.Filter_Logbook()
                    Panel_Navigation.Show_Logbook()
                End If
                Exit Sub
            End If
            If Current.Storedname <> "" Then
                If IsNothing(Current.Locationname) Then
                    Current.Locationname = Current.Storedname
                End If
                Ar_DBLogbook(AzLogbook, 5) = Current.Locationname

                AddData_LogbookData(CInt(AzLogbook))
                DB_Logbook_ModEntry()
                If Panel_Navigation.FRM_Logbook.Visible Then
                    Panel_Navigation.Filter_Logbook()
                    Panel_Navigation.Show_Logbook()
                End If
                Exit Sub
            End If
            AddData_LogbookData(CInt(AzLogbook))
            DB_Logbook_ModEntry()
            If Panel_Navigation.FRM_Logbook.Visible Then
                Panel_Navigation.Filter_Logbook()
                Panel_Navigation.Show_Logbook()
            End If
        End If
    End Sub


#End Region

End Module
