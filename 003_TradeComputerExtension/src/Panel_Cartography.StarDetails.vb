' Fills the star details panel for the star picked by IDSelected, reading one row of Ar_CartoStars
' along with its parent system row in Ar_DBStars. It finds that row through Ar_SystemData, then
' loads a picture from disk or falls back to StarType. It writes formatted physical, orbital and
' position values into the labels, and two calculations turn any exception into CL_Unknown. The
' panel is made visible and raised only after every field has been set.
Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form


    ' DECLARATIONS

    ' VARIABLES

    ' FUNCTIONS
    Public Sub Show_StarDetails()
        ' IDSelected is one-based, so row IDSelected-1 of Ar_SystemData holds the Ar_CartoStars
        ' index in column 1.
        Dim IDS As Integer = Ar_SystemData(IDSelected - 1, 1)
        Dim ZoneID As Integer
        Dim StarPic As Bitmap
        Dim Area As String = ""
        Dim LoadPic As String


        ' LOAD INFO
        LoadPic = CartoPicsPath & Ar_DBStars(Ar_CartoStars(IDS, 1), 2) & "\" & Ar_CartoStars(IDS, 2) & ".png"
        If IO.File.Exists(LoadPic) Then
            StarPic = Bitmap.FromFile((LoadPic).Replace("\"c, IO.Path.DirectorySeparatorChar))
        Else
            StarPic = StarType(Ar_CartoStars(IDS, 4))
        End If
        ' Takes the first star type row whose column 2 matches the star's type code; with no
        ' match, Area stays empty.
        For ZoneID = 1 To AzStarTypes Step 1
            If Ar_CartoStars(IDS, 4) = Ar_DBStarTypes(ZoneID, 2) Then
                Area = Ar_DBStarTypes(ZoneID, 4)
                Exit For
            End If
        Next ZoneID

        ' SHOW INFO
        PIC_Star.Image = New Bitmap(StarPic)
        TXT_StarName.Text = Ar_CartoStars(IDS, 2)
        TXT_StarSystem.Text = Ar_DBStars(Ar_CartoStars(IDS, 1), 2) & " " & CL_StarSystem
        Value_Luminosity.Text = LuminosityClass(Ar_CartoStars(IDS, 18))
        Value_AbsMagnitude.Text = Ar_CartoStars(IDS, 7)
        ' For a type code shorter than three characters with 5 in column 24, the text becomes Area
        ' & "5-" & CL_Class; a value of -1 drops the digit.
        If Len(Ar_CartoStars(IDS, 4)) < 3 Then
            If Ar_CartoStars(IDS, 24) > -1 Then
                Value_StarClass.Text = Area & Ar_CartoStars(IDS, 24) & "-" & CL_Class
            Else
                Value_StarClass.Text = Area & "-" & CL_Class
            End If
        Else
            Value_StarClass.Text = Area
        End If
        Value_Coordinates.Text = "X [" & Math.Round(Ar_DBStars(Ar_CartoStars(IDS, 1), 3), 3) & "]  Y [" & Math.Round(Ar_DBStars(Ar_CartoStars(IDS, 1), 4), 3) & "]  Z [" & Math.Round(Ar_DBStars(Ar_CartoStars(IDS, 1), 5), 3) & "]"
        Value_DistanceLS.Text = Format(Math.Round(Ar_CartoStars(IDS, 3), 1), "#,##0.0") & " " & CL_ls
        Value_StarRecorded.Text = Date.FromOADate(Ar_CartoStars(IDS, 13))

        ' DISPLAY INFO
        Value_StarRadius.Text = Format(Ar_CartoStars(IDS, 6) / 1000, "#,##0.000") & " KM"

        Dim StarVolume As Decimal
        Dim StarGravity As Decimal
        Dim StarDensity As Decimal
        Dim DistCore As Decimal

        StarVolume = (4 / 3 * Math.PI * Math.Pow(Ar_CartoStars(IDS, 6) / 1000, 3)) / 1083210000000
        Value_StarVolume.Text = Format(StarVolume, "#,##0") & " x " & CheckLang("EARTH")
        Value_StarMass.Text = Format(Ar_CartoStars(IDS, 5), "#,##0.000") & " x " & CL_Sol
        Value_StarTemp.Text = Format(Ar_CartoStars(IDS, 15), "#,##0") & " K"

        ' A zero radius or an oversized result can throw here; the catch sets zero, which the
        ' check below shows as CL_Unknown.
        Try
            StarGravity = (Ar_CartoStars(IDS, 5) * 333000) / (Math.Pow(Ar_CartoStars(IDS, 6) / 6378160, 2))
        Catch ex As Exception
            StarGravity = 0
        End Try
        If StarGravity = 0 Then
            Value_StarGravity.Text = CL_Unknown
        Else
            Value_StarGravity.Text = Format(StarGravity, "#,##0.00") & " g"
        End If

        ' This reuses StarVolume from above, so a zero volume ends in the same CL_Unknown path
        ' through the catch.
        Try
            StarDensity = (Ar_CartoStars(IDS, 5) * 333000) / StarVolume
        Catch ex As Exception
            StarDensity = 0
        End Try
        If StarDensity = 0 Then
            Value_Density.Text = CL_Unknown
        Else
            Value_Density.Text = Format(StarDensity, "#,##0.000") & " x " & CL_Earth
        End If

        Value_StarAge.Text = Format(Ar_CartoStars(IDS, 14), "#,##0") & " " & CL_MillYears
        ' Field 8 is in seconds. Above 15,695,000 s (about 182 days) the period is shown in years,
        ' so 31,536,000 seconds shows as 1.000 years, while smaller non-zero values are shown in
        ' days.
        If Ar_CartoStars(IDS, 8) > 15695000 Then
            Value_StarOrbit.Text = Format((Math.Round(((((Ar_CartoStars(IDS, 8) / 365) / 3600) / 24)), 2)), "#,##0.000") & " " & CheckLang("YEARS")
        ElseIf Ar_CartoStars(IDS, 8) = 0 Then
            Value_StarOrbit.Text = CL_No
        Else
            Value_StarOrbit.Text = Format((Math.Round(((((Ar_CartoStars(IDS, 8)) / 3600) / 24)), 2)), "#,##0.000") & " " & CL_Days
        End If

        Value_StarAxis.Text = Math.Round(Ar_CartoStars(IDS, 19) / 149597870700, 3) & " " & CL_AU
        Value_StarEccentricity.Text = Ar_CartoStars(IDS, 20)
        Value_StarInclination.Text = Ar_CartoStars(IDS, 21) & "°"
        Value_StarPeriapsis.Text = Ar_CartoStars(IDS, 22) & "°"
        Value_StarDistanceSol.Text = Format(Math.Round(GetStarDistance(Ar_CartoStars(IDS, 1), 17072), 2), "#,##0.00") & " " & CL_ly

        ' Adding 0.000001 before rounding to whole light years pushes exact halves upward, so 2.5
        ' becomes 3 rather than the 2 that default banker's rounding gives.
        DistCore = Math.Round(Math.Sqrt(Math.Pow(Ar_DBStars(Ar_CartoStars(IDS, 1), 3) - SagA_X, 2) + Math.Pow(Ar_DBStars(Ar_CartoStars(IDS, 1), 4) - SagA_Y, 2) + Math.Pow(Ar_DBStars(Ar_CartoStars(IDS, 1), 5) - SagA_Z, 2)) + 0.000001, 0)
        Value_DistanceCore.Text = Format(DistCore, "#,##0") & " " & CL_ly

        ' Column 9 holds seconds, so 86,400 shows as 1.000 days.
        Value_StarRotationPeriod.Text = Format(Math.Round((((Ar_CartoStars(IDS, 9) / 3600) / 24)), 2), "#,##0.000") & " " & CL_Days
        Value_StarTilt.Text = Math.Round(Ar_CartoStars(IDS, 23), 2) & "°"


        ' RINGS
        If Ar_CartoStars(IDS, 12) = "" Then
            TXT_Ring.Visible = False
            TXT_RingLine.Visible = False
            TB_StarRings.Visible = False
        Else
            TB_StarRings.Text = Ar_CartoStars(IDS, 12)
            TXT_Ring.Visible = True
            TXT_RingLine.Visible = True
            TB_StarRings.Visible = True
        End If

        ' OPEN PANEL
        Panel_StarDetails.Visible = True
        ' Bringing the panel to the front after it is filled keeps it above the form's other
        ' controls.
        Panel_StarDetails.BringToFront()

    End Sub

End Class
