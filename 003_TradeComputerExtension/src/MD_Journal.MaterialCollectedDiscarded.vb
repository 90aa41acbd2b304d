' Handles the journal's material-collected and material-discarded events by keeping the running
' material inventory in Ar_CargoMats, with AzCargoMats as its row count, up to date. Both handlers
' skip stale events unless FinalLoadJD is set. Both map the journal name onto the column-2 name
' form in Ar_Materials and then add to, create or shrink the matching cargo row. Afterwards they
' post a status message and refresh the cargo panel's material view when it is shown.
Imports Newtonsoft.Json.Linq
Partial Module MD_Journal

    Public Sub Event_MaterialCollected()
        ' Stale events are ignored, except while FinalLoadJD is set, when every event is
        ' processed.
        If CheckNewEvent(Timestamp, False) = False And FinalLoadJD = False Then Exit Sub
        If VELRELIN_start = True And FinalLoadJD = False Then Exit Sub

        Dim Category As String = UCase(JEntry("Category"))
        Dim GoodEDName As String = TranslateNames_EDtoVELRELIN(UCase(JEntry("Name")))
        Dim GoodName As String = UCase(JEntry("Name_Localised"))
        Dim Count As Integer = JEntry("Count")
        Dim Found As Boolean = False
        Dim GoodID As Long = Cargo_FindGoodID(GoodEDName)

        If IsMaterial = True Then
            GoodEDName = Ar_Materials(GoodID, 2)
            For i As Integer = 1 To AzMaterials
                ' Ar_Materials is 1-based; a match on its column-3 name is swapped for the
                ' column-2 name, the form that cargo rows are compared against.
                If GoodEDName = UCase(Ar_Materials(i, 3)) Then
                    GoodEDName = UCase(Ar_Materials(i, 2))
                    Exit For
                End If
            Next i
            ' Ar_CargoMats is 0-based; an existing row simply gains the collected count.
            For i As Integer = 0 To AzCargoMats - 1
                If GoodEDName = Ar_CargoMats(i, 2) Then
                    Ar_CargoMats(i, 3) += Count
                    Found = True
                    Exit For
                End If
            Next i

            'Look is listed in unassigned materials. 
            If Found = False Then
                For i As Integer = 1 To AzMaterials
                    If GoodEDName = UCase(Ar_Materials(i, 2)) Then
                        'we have found the new commodity.
                        AzCargoMats += 1
                        ' The first row needs no preserved data, so a plain ReDim is enough; later
                        ' rows grow the array through ReDimEx.
                        If AzCargoMats = 1 Then
                            ReDim Ar_CargoMats(AzCargoMats - 1, 5)
                        Else
                            ReDimEx(Ar_CargoMats, AzCargoMats - 1, 5)
                        End If
                        ' A new row copies column 1 and columns 4 and 5 from the material table,
                        ' with the collected count in column 3.
                        Ar_CargoMats(AzCargoMats - 1, 1) = Ar_Materials(i, 1)
                        ' The localised name is used when the journal supplies one, otherwise the
                        ' upper-cased material name.
                        If GoodName <> "" Then
                            Ar_CargoMats(AzCargoMats - 1, 2) = GoodName
                        Else
                            Ar_CargoMats(AzCargoMats - 1, 2) = UCase(Ar_Materials(i, 2))
                        End If
                        Ar_CargoMats(AzCargoMats - 1, 3) = Count
                        Ar_CargoMats(AzCargoMats - 1, 4) = UCase(Ar_Materials(i, 4))
                        Ar_CargoMats(AzCargoMats - 1, 5) = UCase(Ar_Materials(i, 5))
                        Exit For
                    End If
                Next i
            End If

            If EveRep.Cargo = True Then My.Forms.Panel_EventReporter.EventBar(CheckLang("MATERIAL LOADED"), 3, 2, 1000)

            If Show_Cargo = True Then
                My.Forms.Panel_Cargo.Filter_MATERIAL()
                My.Forms.Panel_Cargo.Show_MATERIAL()
            End If
        Else
            If EveRep.Cargo = True Then My.Forms.Panel_EventReporter.EventBar(CheckLang("CARGO LOADED"), 3, 2, 1000)
        End If
    End Sub

    Public Sub Event_MaterialDiscarded()
        If CheckNewEvent(Timestamp, False) = False And FinalLoadJD = False Then Exit Sub
        If VELRELIN_start = True And FinalLoadJD = False Then Exit Sub

        Dim Category As String = UCase(JEntry("Category"))
        Dim GoodEDName As String = TranslateNames_EDtoVELRELIN(UCase(JEntry("Name")))
        Dim Count As Integer = JEntry("Count")
        Dim GoodID As Long = Cargo_FindGoodID(GoodEDName)

        If IsMaterial = True Then
            'Look is listed in materials. 
            For i As Integer = 1 To AzMaterials
                ' The same column-3 to column-2 name swap as on collection, so the cargo lookup
                ' below matches.
                If GoodEDName = UCase(Ar_Materials(i, 3)) Then
                    GoodEDName = UCase(Ar_Materials(i, 2))
                    Exit For
                End If
            Next i

            For i As Integer = 0 To AzCargoMats - 1
                If GoodEDName = Ar_CargoMats(i, 2) Then
                    ' A row holding 5 keeps 2 after discarding 3, but discarding 5 or more removes
                    ' it, so the count never goes negative.
                    If Ar_CargoMats(i, 3) - Count <= 0 Then
                        'remove item from cargo list.
                        Ar_CargoMats(i, 1) = 9999
                        If AzCargoMats > 1 Then Call ArrSort(1, Ar_CargoMats, AzCargoMats - 1)
                        AzCargoMats -= 1
                        ' When the last entry goes, the array is reset to a single blank row and
                        ' AzCargoMats stays at zero.
                        If AzCargoMats < 1 Then
                            ReDim Ar_CargoMats(0, 5)
                        Else
                            ReDimEx(Ar_CargoMats, AzCargoMats - 1, 5)
                        End If
                    Else
                        Ar_CargoMats(i, 3) -= Count
                    End If
                    Exit For
                End If
            Next i

            If EveRep.Cargo = True Then My.Forms.Panel_EventReporter.EventBar(CheckLang("MATERIAL REMOVED"), 3, 2, 1000)

            If Show_Cargo = True Then
                My.Forms.Panel_Cargo.Filter_MATERIAL()
                My.Forms.Panel_Cargo.Show_MATERIAL()
            End If
        Else
            If EveRep.Cargo = True Then My.Forms.Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)
        End If
    End Sub

End Module
