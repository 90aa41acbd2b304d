' Fills two blocks of the summary form for the star system the player is in. The first block shows
' the star picture, class, scoopability, exploration state, visit history, coordinates and record
' counts. The second shows allegiance, government, security, faction, economy and installation
' counts. Both methods read the shared Current record, global lookup arrays indexed by
' Current.StarID or by row number, and Az counters filled outside this file.
' Fill_SystemSummaryBlock only writes its labels when Current.ShipState is set.
Imports System.Data.SQLite
Imports System.IO

Partial Public Class Panel_Summary
    Inherits System.Windows.Forms.Form

    Sub Fill_StarSystemBlock()

        Dim Buffer As Object
        Dim StarCount As Long = 0
        Dim Ret As String = ""
        Dim Img As Image = Nothing
        Dim LastVisit As Date
        Dim Visits As Integer
        Dim LastVisitCount As Integer
        Dim n As Long
        Dim Tp As Integer

        ' Rows 0 to 1000 hold matches, so at most 1001 cartography stars fit. Column 1 keeps the
        ' row index into Ar_CartoStars and column 2 keeps that row's field 5; column 0 is left
        ' empty.
        Buffer = New Object(1000, 2) {} ' we only store Carto ID and Start Name here
        StarSystemBlock.Text = Current.StarName

        ' Rows are scanned from 1. DBNull star IDs are skipped first, so the equality test never
        ' compares DBNull with the current ID.
        For n = 1 To AzCartoStars
            If IsDBNull(Ar_CartoStars(n, 1)) = False Then
                If Ar_CartoStars(n, 1) = Current.StarID Then
                    Buffer(StarCount, 1) = n
                    Buffer(StarCount, 2) = Ar_CartoStars(n, 5)
                    StarCount += 1
                End If
            End If
        Next n

        If StarCount > 0 Then
            ' A single match needs no sort. After ArrSort, whichever entry sits at index 0 decides
            ' the picture used below.
            If StarCount > 1 Then ArrSort(-2, Buffer, StarCount)
            ' The path is CartoPicsPath, then the star's folder name from Ar_DBStars column 2, a
            ' backslash, then carto field 2 plus ".png". Asterisks are then stripped, so a folder
            ' "Sol" and name "A*" give CartoPicsPath & "Sol\A.png".
            Ret = CartoPicsPath & Ar_DBStars(Ar_CartoStars(Buffer(0, 1), 1), 2) & "\" & Ar_CartoStars(Buffer(0, 1), 2) & ".png"
            Ret = Replace(Ret, "*", "")
            If File.Exists(Ret) Then
                ' Backslashes become the platform separator. The loaded image is copied into a new
                ' Bitmap and then disposed, which releases the lock Image.FromFile holds on the
                ' file.
                Img = Image.FromFile((Ret).Replace("\"c, IO.Path.DirectorySeparatorChar))
                StarPicture.Image = New Bitmap(Img)
                Img.Dispose()
                Value_StarClass.Text = Ar_CartoStars(Buffer(0, 1), 4) & "-" & CL_Class
            Else
                ' Matches exist but no picture file was found, so a generic star icon is used.
                ' With no matches at all, the Star resource is used instead.
                StarPicture.Image = My.Resources.Icon_Star
            End If
        Else
            StarPicture.Image = My.Resources.Star
        End If

        ' Column 8 is the row into Ar_DBStarTypes, and 0 means the type is unknown. Either branch
        ' overwrites the class text set from the cartography record above.
        If Ar_DBStars(Current.StarID, 8) = 0 Then
            Value_StarClass.Text = CL_Unknown & " " & CL_StarClass
            Value_StarScoop.Text = CL_Unknown & " " & CheckLang("SCOOP")
        Else
            ' Type names longer than four characters are shown as they are. Short codes get the
            ' class word appended, so "G" shows as "G-" & CL_Class.
            If Len(Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 4)) > 4 Then
                Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 4)
            Else
                Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 4) & "-" & CL_Class
            End If
            ' A 0 in column 3 of the star type marks the primary as not scoopable.
            If Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 3) = 0 Then
                Value_StarScoop.Text = CheckLang("PRIMARY STAR IS NOT SCOOPABLE")
                Value_StarScoop.ForeColor = Color.Red
            Else
                Value_StarScoop.Text = CheckLang("PRIMARY STAR IS SCOOPABLE")
                Value_StarScoop.ForeColor = Color.LimeGreen
            End If
        End If

        ' [6] StarStatus, 
        If Ar_DBStars(Current.StarID, 6) = 0 Then
            ' Column 6 values 0 to 4 each set their own text and colour. Any other value leaves
            ' the label as it was from an earlier call. Mapped (4) reuses the explored colour.
            Value_StarSOK.Text = CL_Unknown & " " & CL_State
            Value_StarSOK.ForeColor = Color.White
        End If
        If Ar_DBStars(Current.StarID, 6) = 1 Then
            Value_StarSOK.Text = CL_Visited & " " & CL_State
            Value_StarSOK.ForeColor = NavColorVisited
        End If
        If Ar_DBStars(Current.StarID, 6) = 2 Then
            Value_StarSOK.Text = CL_Scanned & " " & CL_State
            Value_StarSOK.ForeColor = NavColorScanned
        End If
        If Ar_DBStars(Current.StarID, 6) = 3 Then
            Value_StarSOK.Text = CL_Explored & " " & CL_State
            Value_StarSOK.ForeColor = NavColorExplored
        End If
        If Ar_DBStars(Current.StarID, 6) = 4 Then
            Value_StarSOK.Text = CL_Mapped & " " & CL_State
            Value_StarSOK.ForeColor = NavColorExplored
        End If


        ' Visit info
        Value_StarVisits.ForeColor = Color.LightSteelBlue
        ' Tp is the whole-day OLE Automation number of the current UTC date moved 1286 years
        ' ahead; Fix drops the time-of-day fraction. Tp minus LastVisitCount is read as days since
        ' the last visit.
        LastVisit = System.DateTime.UtcNow.AddYears(1286)
        Tp = CInt(Fix(LastVisit.ToOADate))
        LastVisitCount = Query_StarLastVisit(Current.StarName)
        ' Column 19 holds the visit count. A count of 1 means no earlier visit exists, so the
        ' last-visit text is cleared.
        If Ar_DBStars(Current.StarID, 19) = 1 Then
            Value_StarVisits.Text = CheckLang("FIRST VISIT")
            Value_StarLastVisit.Text = ""
            Value_StarLastVisit.ForeColor = Color.LightSkyBlue
        Else
            Value_StarVisits.Text = Ar_DBStars(Current.StarID, 19) & " " & CL_Visits
            ' Age bands in days: under 3 is lime, 3 to 6 light green, 7 to 13 yellow, and 14 or
            ' more dark red. For example, Tp 100 and LastVisitCount 95 give 5, which is light
            ' green.
            If Tp - LastVisitCount < 3 Then Value_StarLastVisit.ForeColor = Color.LimeGreen
            If Tp - LastVisitCount < 7 And Tp - LastVisitCount >= 3 Then Value_StarLastVisit.ForeColor = Color.LightGreen
            If Tp - LastVisitCount < 14 And Tp - LastVisitCount >= 7 Then Value_StarLastVisit.ForeColor = Color.Yellow
            If Tp - LastVisitCount >= 14 Then Value_StarLastVisit.ForeColor = Color.DarkRed
            ' The day number goes back through FromOADate and is shown in the current culture's
            ' date format.
            Value_StarLastVisit.Text = CheckLang("LAST VISIT AT") & " " & CStr(Date.FromOADate(LastVisitCount))
        End If

        ' coords
        Value_StarX.Text = Ar_DBStars(Current.StarID, 3)
        Value_StarY.Text = Ar_DBStars(Current.StarID, 4)
        Value_StarZ.Text = Ar_DBStars(Current.StarID, 5)

        ' info calls
        Value_StarCount.Text = StarCount & " " & CheckLang("STARS") & " " & CheckLang("RECORDED")
        Value_StarBodies.Text = AzSummaryBodies & " " & CheckLang("PLANETS") & " " & CheckLang("RECORDED")

        Value_StarCount.ForeColor = Color.PowderBlue
        Value_StarBodies.ForeColor = Color.BurlyWood

    End Sub
    Sub Fill_SystemSummaryBlock()

        Dim m As Integer
        Dim n As Long
        Dim Fi As String

        ' Without a ship state, every label in this block keeps its previous text and colour.
        If Current.ShipState IsNot Nothing Then

            'system alignment
            If Current.SystemAllegiance = "" Then
                Value_SystemAllegiance.Text = CL_Unknown & " " & CL_Space
            Else
                ' Only the listed allegiances change the colour; any other keeps the prior colour.
                ' The text adds the first three letters of the translated "POPULATION" and the
                ' formatted population.
                If Current.SystemAllegiance = "FEDERATION" Or Current.SystemAllegiance = "EMPIRE" Or Current.SystemAllegiance = "ALLIANCE" Then Value_SystemAllegiance.ForeColor = Color.LimeGreen
                If Current.SystemAllegiance = "INDEPENDENT" Then Value_SystemAllegiance.ForeColor = Color.Yellow
                If Current.SystemAllegiance = "ANARCHY" Or Current.SystemAllegiance = "LAWLESS" Then Value_SystemAllegiance.ForeColor = Color.Red
                Value_SystemAllegiance.Text = CheckLang(Current.SystemAllegiance) & " " & CL_Space & " (" & Strings.Left(CheckLang("POPULATION"), 3) & ". " & GetRealPop(Current.SystemPopulation) & ")"
            End If

            Value_AllegiancePic.Image = My.Resources.Unknown
            ' Matching uses the untranslated key in column 2. The same index n picks the icon, and
            ' the Unknown image stays when nothing matches.
            For n = 1 To AzAllegiance
                If Ar_LANG_Allegiance(n, 2) = Current.SystemAllegiance Then
                    Value_AllegiancePic.Image = ICO_AllegianceTypes(n)
                    Exit For
                End If
            Next n

            'system gov
            Value_SystemGovernment.Text = CheckLang(Current.SystemGovernment) & " " & CL_Government

            'system sec
            Fi = Current.SystemSecurity
            ' The checks run in order and the first substring found wins, so a value containing
            ' both "HIGH" and "LOW" counts as high security.
            If Fi.Contains("HIGH") Then
                Value_SystemSecurity.ForeColor = Color.Lime
                Value_SystemSecurity.Text = CheckLang("HIGH SECURITY")
            ElseIf Fi.Contains("MEDIUM") Then
                Value_SystemSecurity.ForeColor = Color.Yellow
                Value_SystemSecurity.Text = CheckLang("MEDIUM SECURITY")
            ElseIf Fi.Contains("LOW") Then
                Value_SystemSecurity.ForeColor = Color.Red
                Value_SystemSecurity.Text = CheckLang("LOW SECURITY")
            ElseIf Fi.Contains("ANARCHY") Then
                Value_SystemSecurity.ForeColor = Color.Red
                Value_SystemSecurity.Text = CL_Anarchy
            Else
                Value_SystemSecurity.Text = CL_Unknown
            End If

            'system faction
            Value_SystemFaction.Text = Current.SystemFaction
            Value_SystemFaction.ForeColor = Color.Wheat

            'system faction state
            If Current.SystemFactionState = "NONE" Then
                ' Only the exact value "NONE" gets the no-state wording; any other value is
                ' translated and shown as a state.
                Value_SystemFactionState.Text = CL_No & " " & CL_FactionState
                Value_SystemFactionState.ForeColor = Color.White
            Else
                Value_SystemFactionState.Text = CheckLang(Current.SystemFactionState) & " " & CL_State
                Value_SystemFactionState.ForeColor = Color.LightSteelBlue
            End If

            'system economy
            Value_SystemEconomy.Text = ""
            Value_SystemEconomy.ForeColor = Color.LightSkyBlue
            ' This loop is zero-based, unlike the allegiance loop. A match in Ar_LANG_Economy
            ' displays the Ar_DBEconomy entry on the same row. With no match, the label stays
            ' empty.
            For n = 0 To AzEconomy - 1
                If Ar_LANG_Economy(n, 2) = Current.SystemEconomy Then
                    Value_SystemEconomy.Text = Ar_DBEconomy(n, 2) & " " & CL_Eco
                    Exit For
                End If
            Next n

            'system regs
            Value_RegSpace.Text = AzSummarySpace & " " & CL_Space & " " & CL_Installations
            Value_RegSpace.ForeColor = Color.PowderBlue
            Value_RegPlanet.Text = AzSummaryPlanet & " " & CheckLang("PLANETS") & " " & CL_Installations
            Value_RegPlanet.ForeColor = Color.BurlyWood
            Value_RegLocs.Text = AzSummaryLocs & " " & CL_StoredLocs
            Value_RegLocs.ForeColor = Color.Cornsilk

            ' System UR/ToR
            Value_URegs.Text = AzSummaryURegs & " " & CL_UR & " " & CL_Installations
            ' The label turns orange-red when the system has any UR installations.
            If AzSummaryURegs > 0 Then
                Value_URegs.ForeColor = Color.OrangeRed
            Else
                Value_URegs.ForeColor = Color.PaleGoldenrod
            End If

        End If
    End Sub

End Class
