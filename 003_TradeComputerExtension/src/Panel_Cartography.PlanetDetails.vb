' Fills the planet details panel for the body picked in the system list, reading everything from
' the shared arrays Ar_SystemData, Ar_CartoBodies and Ar_DBStars. It builds the picture with
' optional overlay icons, sets the descriptive fields through the CL_ and CheckLang language
' texts, and converts stored physical and orbital values into Earth multiples, g, atmospheres, AU,
' days or years. One of four text views fills TB_PlanetData, chosen by which data button carries
' VELRELIN_Color. In the atmosphere view, duplicate lines are removed and written back to both the
' database and the global array. IDSelected and the arrays must be filled before the call.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json.Linq
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_SQLite_Database_Access
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports System.Math
Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The selected list row is mapped to a body index, and every other value is read from that
    ''' body's row in Ar_CartoBodies.
    ''' </summary>
    Public Sub Show_PlanetDetails()
        'planet
        Dim BodyID As Integer = Ar_SystemData(IDSelected - 1, 1)
        'Planet Picture
        Dim Planetpic As Bitmap
        Dim EarthVolume As Decimal = 1086500000000D ' km³
        Dim PascalPerAtmosphere As Decimal = 101325D
        Const MetersInAstronomicalUnits As Long = 149597870700 'approx 149 billion m
        Const EarthGravity As Double = 9.79
        ' The picture path is built from the star name (column 2 of the star named in body column
        ' 1) and the body name (column 3) as the folder and file name.
        Dim FilePath As String = CartoPicsPath & Ar_DBStars(Ar_CartoBodies(BodyID, 1), 2) & "\" & Ar_CartoBodies(BodyID, 3) & ".png"

        If File.Exists(FilePath) Then
            ' Backslashes are swapped for the platform separator so the same path also works where
            ' "\" is not the separator.
            Planetpic = Bitmap.FromFile((FilePath).Replace("\"c, IO.Path.DirectorySeparatorChar))
        Else
            ' Without a saved picture, a generic image chosen by the planet class in column 7 is
            ' used.
            Planetpic = PlanetType(Ar_CartoBodies(BodyID, 7))
        End If

        ' The control gets its own copy of the loaded image instead of the bitmap object itself.
        PIC_Planet.Image = New Bitmap(Planetpic)

        ' Icons from the previous body are removed first, otherwise they would pile up on every
        ' call. The list is a snapshot because removing from the live collection while looping
        ' over it would fail.
        If PIC_Planet.Controls.Count > 0 Then
            For Each child As Control In PIC_Planet.Controls.Cast(Of Control)().ToList()
                PIC_Planet.Controls.Remove(child)
            Next
            PIC_Planet.Refresh()
        End If

        ' Column 15 is the landable flag, and column 33 is the signal text also shown in the
        ' signal view.
        If Ar_CartoBodies(BodyID, 15) Then
            Dim LandableIcon As New PictureBox With {.Name = "Landable", .SizeMode = PictureBoxSizeMode.Zoom}
            LandableIcon.Image = New Bitmap(My.Resources.LandableIcon)
            LandableIcon.Height = LandableIcon.PreferredSize.Height
            LandableIcon.Width = LandableIcon.PreferredSize.Width
            LandableIcon.BackColor = Color.Transparent

            Panel_ToolTip.SetToolTip(LandableIcon, CL_Landable)
            PIC_Planet.Controls.Add(LandableIcon)
        End If

        If Ar_CartoBodies(BodyID, 33) <> "" Then
            Dim SignalIcon As New PictureBox With {.Name = "SignalData", .SizeMode = PictureBoxSizeMode.Zoom}
            SignalIcon.Image = New Bitmap(My.Resources.geosignal)
            ' The signal icon is sized as a fraction of the picture. It sits against the right
            ' edge with a 2 pixel margin at the default top.
            SignalIcon.Height = PIC_Planet.Height / 5
            SignalIcon.Width = PIC_Planet.Width / 10
            SignalIcon.Left = PIC_Planet.Width - SignalIcon.Width - 2
            SignalIcon.BackColor = Color.Transparent

            Panel_ToolTip.SetToolTip(SignalIcon, CL_Signal)
            PIC_Planet.Controls.Add(SignalIcon)
        End If

        TXT_PlanetName.Text = Ar_CartoBodies(BodyID, 3)
        TXT_PlanetSystem.Text = Ar_DBStars(Ar_CartoBodies(BodyID, 1), 2) & " " & CL_StarSystem
        Value_PlanetClass.Text = Ar_CartoBodies(BodyID, 7)
        If Ar_CartoBodies(BodyID, 6) = "" Then
            Value_TerraformState.Text = CL_None
        Else
            Value_TerraformState.Text = CheckLang(Ar_CartoBodies(BodyID, 6))

        End If

        Dim AddResult As String = ""
        If Ar_CartoBodies(BodyID, 8) = "" Then
            Value_PlanetaryAtmosphere.Text = CL_None
        Else
            'Atmosphere
            For Nr As Integer = 1 To AzAtmosphere
                ' The qualifiers and suffix are stripped for the lookup, e.g. "THICK CARBON
                ' DIOXIDE RICH ATMOSPHERE" becomes "CARBON DIOXIDE-RICH". A match displays the
                ' entry at the same index in Ar_Atmosphere, with the THICK or THIN text in front.
                ' THIN is checked last, so it wins if both words appear.
                Dim Value As String = UCase(Replace(Replace(Replace(Replace(Ar_CartoBodies(BodyID, 8), " ATMOSPHERE", ""), " RICH", "-RICH"), "THICK ", ""), "THIN ", ""))
                If Value = UCase(Ar_LANG_Atmosphere(Nr, 2)) Then
                    If UCase(Ar_CartoBodies(BodyID, 8)).ToString.Contains("THICK") Then AddResult = CheckLang("THICK") & " "
                    If UCase(Ar_CartoBodies(BodyID, 8)).ToString.Contains("THIN") Then AddResult = CheckLang("THIN") & " "
                    Dim NewAtmosphereEntry As String
                    NewAtmosphereEntry = AddResult + UCase(Ar_Atmosphere(Nr, 2))
                    AddResult = NewAtmosphereEntry
                    Exit For
                End If
            Next
            ' When no table entry matches, the raw stored text is shown unchanged.
            If AddResult = "" Then
                Value_PlanetaryAtmosphere.Text = Ar_CartoBodies(BodyID, 8)
            Else
                Value_PlanetaryAtmosphere.Text = AddResult
            End If
        End If

        'Vulcanism
        AddResult = ""
        If Ar_CartoBodies(BodyID, 9) = "" Then
            Value_PlanetVolcanism.Text = CL_None
        Else
            For Nr As Integer = 1 To AzVolcanism
                ' Same lookup as for the atmosphere, e.g. "MAJOR WATER GEYSERS VOLCANISM" is
                ' matched as "WATER GEYSERS" and shown with the MAJOR text in front.
                Dim Value As String = Replace(Replace(Replace(UCase(Ar_CartoBodies(BodyID, 9)), "MINOR ", ""), "MAJOR ", ""), " VOLCANISM", "")
                If Value = UCase(Ar_LANG_Volcanism(Nr, 2)) Then
                    If UCase(Ar_CartoBodies(BodyID, 9)).ToString.Contains("MINOR") Then AddResult = CheckLang("MINOR") & " "
                    If UCase(Ar_CartoBodies(BodyID, 9)).ToString.Contains("MAJOR") Then AddResult = CheckLang("MAJOR") & " "
                    Dim NewVulcanismEntry As String
                    NewVulcanismEntry = AddResult + UCase(Ar_Volcanism(Nr, 2))
                    AddResult = NewVulcanismEntry
                    Exit For
                End If
            Next
            If AddResult = "" Then
                Value_PlanetVolcanism.Text = Ar_CartoBodies(BodyID, 9)
            Else
                Value_PlanetVolcanism.Text = AddResult
            End If
        End If

        Value_PlanetDistanceLS.Text = Format(Math.Round(Ar_CartoBodies(BodyID, 4), 1), "#,##0.0") & " " & CL_ls
        ' Column 21 holds the recording time as an OLE Automation date number.
        Value_PlanetRecorded.Text = DateTime.FromOADate(Ar_CartoBodies(BodyID, 21))
        Value_PlanetRadius.Text = Format(Ar_CartoBodies(BodyID, 12) / 1000, "#,##0.000") & " KM"
        Dim PlanetVolume As Decimal
        ' Radius in metres becomes km, and the sphere volume is divided by Earth's volume in km³.
        ' Radius 6,371,000 m gives 6371 km, about 1.0832e12 km³, shown as 0.997.
        PlanetVolume = Math.Round(4 / 3 * PI * CDbl(Ar_CartoBodies(BodyID, 12) / 1000) ^ 3 / EarthVolume, 3)
        Value_PlanetVolume.Text = Format(PlanetVolume, "#,##0.000") & " x " & CL_Earth
        Value_PlanetMass.Text = Format(Ar_CartoBodies(BodyID, 11), "#,##0.000") & " x " & CL_Earth
        Value_PlanetTemp.Text = Format(Ar_CartoBodies(BodyID, 10), "#,##0") & " K"
        ' Column 13 is rounded first and then divided by 9.79, so 9.79 shows as 1.00 g.
        Value_PlanetGravity.Text = Format(Math.Round(Ar_CartoBodies(BodyID, 13), 2) / EarthGravity, "#,##0.00") & " g"
        If Ar_CartoBodies(BodyID, 8) = "" Then
            Value_PlanetAtmosphere.Text = CL_No
        Else
            Value_PlanetAtmosphere.Text = CL_Yes
        End If
        If Ar_CartoBodies(BodyID, 14) = 0 Then
            Value_PlanetPressure.Text = CL_None
        Else
            ' Pascals become atmospheres, so 202,650 Pa shows as 2.000.
            Value_PlanetPressure.Text = Format(Ar_CartoBodies(BodyID, 14) / PascalPerAtmosphere, "#,##0.000") & " " & CheckLang("ATMOS")
        End If
        ' Periods above 15,695,000 s (about 181.7 days) are shown in years, so 31,536,000 s shows
        ' as 1.000. Zero shows CL_No, and everything else shows whole days.
        If Ar_CartoBodies(BodyID, 16) > 15695000 Then
            Value_PlanetOrbitPeriod.Text = Format(Math.Round(Ar_CartoBodies(BodyID, 16) / 365 / 3600 / 24, 2), "#,##0.000") & " " & CheckLang("YEARS")
        ElseIf Ar_CartoBodies(BodyID, 16) = 0 Then
            Value_PlanetOrbitPeriod.Text = CL_No
        Else
            Value_PlanetOrbitPeriod.Text = Format(Math.Round(Ar_CartoBodies(BodyID, 16) / 3600 / 24, 0), "#,##0") & " " & CL_Days
        End If

        ' The semi-major axis in metres is divided by the metre length of an AU, so
        ' 149,597,870,700 m shows as 1.
        Value_PlanetAxis.Text = Math.Round(Ar_CartoBodies(BodyID, 28) / MetersInAstronomicalUnits, 3) & " " & CL_AU
        Value_PlanetEccentricity.Text = Ar_CartoBodies(BodyID, 29)
        Value_PlanetInclination.Text = Ar_CartoBodies(BodyID, 30) & "°"
        Value_PlanetPeriapsis.Text = Ar_CartoBodies(BodyID, 31) & "°"
        ' The body's star index and the fixed value 17072 are passed to GetStarDistance, and the
        ' result is shown with two decimals.
        Value_PlanetDistanceSol.Text = Format(Math.Round(GetStarDistance(Ar_CartoBodies(BodyID, 1), 17072), 2), "#,##0.00") & " " & CL_ly


        If Ar_CartoBodies(BodyID, 5) = 1 Then
            Value_TidalLock.Text = CL_Yes
        Else
            Value_TidalLock.Text = CL_No

        End If

        ' Rotation seconds become days, so 86,400 s shows as 1.000.
        Value_PlanetRotationPeriod.Text = Format(Math.Round(Ar_CartoBodies(BodyID, 17) / 3600 / 24, 2), "#,##0.000") & " " & CL_Days
        Value_PlanetTilt.Text = Math.Round(Ar_CartoBodies(BodyID, 32), 2) & "°"

        ' When no data button is highlighted, the atmosphere view is selected by default. The
        ' active view is recognised only by VELRELIN_Color on its button.
        If BTN_AtmosphereData.BackColor = Color.Black And BTN_CompositionData.BackColor = Color.Black And BTN_RingData.BackColor = Color.Black And BTN_SignalData.BackColor = Color.Black Then
            BTN_AtmosphereData.BackColor = VELRELIN_Color
            BTN_AtmosphereData.ForeColor = Color.Black
        End If

        If BTN_AtmosphereData.BackColor = VELRELIN_Color Then
            ' Column 22 holds one composition entry per line. Any line feed left on a piece is
            ' stripped before duplicates are removed.
            Dim values() As String = Ar_CartoBodies(BodyID, 22).ToString().Split(vbNewLine)
            Dim listDupView As New List(Of String)
            Dim ListValue() As String
            Dim NewArray() As String
            For Each removeNewline In values
                listDupView.Add(Replace(removeNewline, vbLf, ""))
            Next
            ReDim ListValue(listDupView.Count - 1)
            For i As Integer = 0 To listDupView.Count - 1
                ListValue(i) = Replace(listDupView(i), vbNewLine, "")
            Next
            NewArray = RemoveDuplicates(ListValue)
            ' Only when RemoveDuplicates changes the line count is anything written back, so
            ' unchanged data causes no database write.
            If values.Count <> NewArray.Count Then
                ' DB_CartoBodies_ModEntry takes no arguments, so the whole row is first copied
                ' into the shared CartoBodyData. Column 22 is then rebuilt from the non-Nothing
                ' lines.
                For i = 1 To UBound(CartoBodyData)
                    CartoBodyData(i) = Ar_CartoBodies(BodyID, i)
                Next
                CartoBodyData(22) = ""
                For Each item As String In NewArray
                    If IsNothing(item) = False Then CartoBodyData(22) &= item & vbNewLine
                Next
                'Input DB
                DB_CartoBodies_ModEntry()
                'Input Global Array
                Ar_CartoBodies(BodyID, 22) = CartoBodyData(22)
            End If
            TB_PlanetData.Text = Ar_CartoBodies(BodyID, 22)
        End If

        ' The other views show composition (column 19), rings (column 20) or signals (column 33)
        ' without changing them.
        If BTN_CompositionData.BackColor = VELRELIN_Color Then TB_PlanetData.Text = Ar_CartoBodies(BodyID, 19)
        If BTN_RingData.BackColor = VELRELIN_Color Then TB_PlanetData.Text = Ar_CartoBodies(BodyID, 20)
        If BTN_SignalData.BackColor = VELRELIN_Color Then TB_PlanetData.Text = Ar_CartoBodies(BodyID, 33)
        ' The panel is made visible and brought to the front only after every field is filled.
        Panel_PlanetDetails.Visible = True
        Panel_PlanetDetails.BringToFront()
    End Sub

End Class
