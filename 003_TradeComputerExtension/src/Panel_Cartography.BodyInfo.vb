' Fills the cartography form's body-information panel for one row of Ar_CartoBodies, which it
' reads by column index. It first hides the markets and star panels, then writes labels: text
' columns are localized through CheckLang or the atmosphere and volcanism lookup tables, and
' numeric columns are scaled into display units. The lower data box follows whichever of four
' toggle buttons has VELRELIN_Color as its back colour, falling back to the atmosphere button.
' Finally the panel is shown and the form is repainted.
Option Explicit On
Imports System.Security
Imports System.Data.SQLite
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Deployment.Application
Imports System.Threading
Imports System.Security.AccessControl
Imports Microsoft.VisualBasic.CompilerServices
Partial Public Class Panel_Cartography
    Inherits Form

    ''' <summary>
    ''' id is a row index into Ar_CartoBodies, and column 1 of that row indexes Ar_DBStars for the
    ''' parent star's name.
    ''' </summary>
    Sub Info_Body(ByVal id As Integer)
        ' Earth's volume in cubic kilometres, which suits the radius column once it is divided by
        ' 1000 (that label is shown as KM).
        Dim EarthVolume As Decimal = 1086500000000D
        Dim PlanetVolume As Decimal
        ' Standard atmosphere in pascals, used to turn the pressure column into atmospheres.
        Dim PascalPerAtmosphere As Decimal = 101325
        Dim n As String

        'BODY INFO
        'Hide others
        FRM_Markets.Visible = False
        ' The other panels are hidden before the labels change, so only the body panel ends up
        ' visible.
        Panel_StarInfo.Visible = False

        'Title
        INFOB_TXT_PlanetName.Text = Ar_CartoBodies(id, 3)

        'Title System
        INFOB_TXT_PlanetSystem.Text = Ar_DBStars(Ar_CartoBodies(id, 1), 2) & " " & CL_StarSystem

        'Subinfo class
        INFOB_Value_PlanetClass.Text = Ar_CartoBodies(id, 7)

        'Subinfo terraform
        If Ar_CartoBodies(id, 6) = "" Then

            INFOB_Value_PlanetTerraformState.Text = CL_None

        Else

            INFOB_Value_PlanetTerraformState.Text = CheckLang(Ar_CartoBodies(id, 6))

        End If

        'Atmosphere
        n = ""

        If Ar_CartoBodies(id, 8) = "" Then

            INFOB_Value_PlanetaryAtmosphere.Text = CL_None

        Else

            ' Strips the density and wording parts from the raw atmosphere text and looks up the
            ' remaining base name in column 2 of Ar_LANG_Atmosphere. For example, "THICK AMMONIA
            ' ATMOSPHERE" becomes "AMMONIA". On a match, the localized THICK or THIN prefix is
            ' added, followed by the display name from the same row of Ar_Atmosphere.
            For z = 1 To AzAtmosphere

                Dim BaseAtmosphere As String = UCase(Replace(Replace(Replace(Replace(Ar_CartoBodies(id, 8), " ATMOSPHERE", ""), " RICH", "-RICH"), "THICK ", ""), "THIN ", ""))

                If BaseAtmosphere = UCase(Ar_LANG_Atmosphere(z, 2)) Then

                    If UCase(Ar_CartoBodies(id, 8)).ToString.Contains("THICK") Then n = CheckLang("THICK") + " "
                    If UCase(Ar_CartoBodies(id, 8)).ToString.Contains("THIN") Then n = CheckLang("THIN") + " "

                    n += UCase(Ar_Atmosphere(z, 2))
                    Exit For

                End If

            Next

            ' When no table row matched, the raw atmosphere text is shown unchanged.
            If n = "" Then

                INFOB_Value_PlanetaryAtmosphere.Text = Ar_CartoBodies(id, 8)

            Else

                INFOB_Value_PlanetaryAtmosphere.Text = n

            End If

        End If

        'Volcanism
        n = ""

        If Ar_CartoBodies(id, 9) = "" Then

            INFOB_Value_PlanetaryVolcanism.Text = CL_None

        Else

            ' Uses the same lookup scheme as the atmosphere: drops "MINOR ", "MAJOR " and "
            ' VOLCANISM" after upper-casing, matches the rest against Ar_LANG_Volcanism, and keeps
            ' the localized size word as a prefix.
            For z = 1 To AzVolcanism

                Dim BaseVolcanism As String = Replace(Replace(Replace(UCase(Ar_CartoBodies(id, 9)), "MINOR ", ""), "MAJOR ", ""), " VOLCANISM", "")

                If BaseVolcanism = UCase(Ar_LANG_Volcanism(z, 2)) Then

                    If UCase(Ar_CartoBodies(id, 9)).ToString.Contains("MINOR") Then n = CheckLang("MINOR") + " "
                    If UCase(Ar_CartoBodies(id, 9)).ToString.Contains("MAJOR") Then n = CheckLang("MAJOR") + " "

                    n += UCase(Ar_Volcanism(z, 2))
                    Exit For

                End If

            Next

            ' When no table row matched, the raw volcanism text is shown unchanged.
            If n = "" Then

                INFOB_Value_PlanetaryVolcanism.Text = Ar_CartoBodies(id, 9)

            Else

                INFOB_Value_PlanetaryVolcanism.Text = n

            End If

        End If

        'Info 1
        'Distance
        INFOB_Value_PlanetDistanceLS.Text = Format(Math.Round(Ar_CartoBodies(id, 4), 1), "#,##0.0") + " " + CL_ls

        'Radius
        INFOB_Value_PlanetRadius.Text = Format((Ar_CartoBodies(id, 12) / 1000), "#,##0.000") + " KM"

        'Volume
        PlanetVolume = (Math.Round((4.1887902047863905 * (CDbl(Ar_CartoBodies(id, 12) / 1000) ^ 3) / Convert.ToDouble(EarthVolume)), 3))
        ' The volume is 4/3·π·r³ with r in km, divided by Earth's volume and rounded to 3
        ' decimals. For example, a radius of 6,371,000 m gives about 1.0832e12 km³, which yields
        ' 0.997.
        INFOB_Value_PlanetVolume.Text = Format(PlanetVolume, "#,##0.000") + " x " + CL_Earth

        'Mass
        INFOB_Value_PlanetMass.Text = Format(Math.Round(Ar_CartoBodies(id, 11), 3), "#,##0.000") + " x " + CL_Earth

        'Temp
        INFOB_Value_PlanetTemp.Text = Format(Ar_CartoBodies(id, 10), "#,##0") + " K"

        'Gravity
        INFOB_Value_PlanetGravity.Text = Format(Math.Round(Ar_CartoBodies(id, 13), 2) / 9.79, "#,##0.00") + " g"

        'Atmosphere
        If Ar_CartoBodies(id, 8) = "" Then

            ' Whether an atmosphere exists depends only on column 8 being non-empty, not on the
            ' pressure.
            INFOB_Value_PlanetAtmosphere.Text = CL_No

        Else

            INFOB_Value_PlanetAtmosphere.Text = CL_Yes

        End If

        'Pressure
        If Ar_CartoBodies(id, 14) = 0 Then

            INFOB_Value_PlanetPressure.Text = CL_None

        Else

            ' For example, a pressure of 202,650 Pa is displayed as 2.000.
            INFOB_Value_PlanetPressure.Text = Format(Ar_CartoBodies(id, 14) / PascalPerAtmosphere, "#,##0.000") + " " + CheckLang("ATMOS")

        End If

        'Orbital Period
        If Ar_CartoBodies(id, 16) > 15695000 Then

            ' The period is in seconds. Values above 15,695,000 s (about 181.7 days) are shown in
            ' years, so 31,536,000 s displays as 1.000.
            INFOB_Value_PlanetOrbitPeriod.Text = Format(Math.Round(((Ar_CartoBodies(id, 16) / 365) / 3600) / 24, 2), "#,##0.000") + " " + CheckLang("YEARS")

        ElseIf Ar_CartoBodies(id, 16) = 0 Then

            ' A zero period reads as "No" rather than zero days.
            INFOB_Value_PlanetOrbitPeriod.Text = CL_No

        Else

            ' Shorter periods are shown in whole days, so 8,640,000 s displays as 100.
            INFOB_Value_PlanetOrbitPeriod.Text = Format(Math.Round((Ar_CartoBodies(id, 16) / 3600) / 24, 0), "#,##0") + " " + CL_Days

        End If

        'Axis Dist
        INFOB_Value_PlanetAxis.Text = Format(Math.Round(Ar_CartoBodies(id, 28) / 149597870700, 3), "#,##0.000") + " " + CL_AU

        'Info 2
        'Eccentricity
        INFOB_Value_PlanetEccentricity.Text = Format(Ar_CartoBodies(id, 29), "#,##0.000")

        'Inclination
        INFOB_Value_PlanetInclination.Text = Format(Ar_CartoBodies(id, 30), "#,##0.000") + "°"

        'Argument of Periapsis
        INFOB_Value_PlanetPeriapsis.Text = Format(Ar_CartoBodies(id, 31), "#,##0.000") + "°"

        'Distance to
        INFOB_Value_PlanetDistanceSol.Text = Format(Math.Round(GetStarDistance(Ar_CartoBodies(id, 1), 17072), 2), "#,##0.00") + " " + CL_ly

        'Tidal Lock
        If Ar_CartoBodies(id, 5) = 1 Then

            ' Only the exact value 1 counts as tidally locked.
            INFOB_Value_PlanetTidalLock.Text = CL_Yes

        Else

            INFOB_Value_PlanetTidalLock.Text = CL_No

        End If

        'Sidereal Rot
        INFOB_Value_PlanetRotationPeriod.Text = Format(Math.Round(((Ar_CartoBodies(id, 17) / 3600) / 24), 2), "#,##0.000") + " " + CL_Days

        'Axial Tilt
        INFOB_Value_PlanetTilt.Text = Format(Math.Round(Ar_CartoBodies(id, 32), 2), "#,##0.000") + "°"

        'Default Choice
        If INFOB_BTN_PlanetAtmosphere2.BackColor = Color.Black And INFOB_BTN_PlanetComposition2.BackColor = Color.Black And INFOB_BTN_PlanetRings2.BackColor = Color.Black And INFOB_BTN_SignalData.BackColor = Color.Black Then

            ' When none of the four data buttons is highlighted, the atmosphere button is
            ' highlighted by default, so the data box is never left without a source.
            INFOB_BTN_PlanetAtmosphere2.BackColor = VELRELIN_Color
            INFOB_BTN_PlanetAtmosphere2.ForeColor = Color.Black

        End If

        ' The four checks run in order, so if more than one button is highlighted, the last match
        ' decides the text.
        If INFOB_BTN_PlanetAtmosphere2.BackColor = VELRELIN_Color Then INFOB_Value_PlanetData.Text = Ar_CartoBodies(id, 22)
        If INFOB_BTN_PlanetComposition2.BackColor = VELRELIN_Color Then INFOB_Value_PlanetData.Text = Ar_CartoBodies(id, 19)
        If INFOB_BTN_PlanetRings2.BackColor = VELRELIN_Color Then INFOB_Value_PlanetData.Text = Ar_CartoBodies(id, 20)
        If INFOB_BTN_SignalData.BackColor = VELRELIN_Color Then INFOB_Value_PlanetData.Text = Ar_CartoBodies(id, 33)
        ' The composition display is drawn whenever column 19 has text, whichever button is
        ' selected.
        If Ar_CartoBodies(id, 19) <> "" Then Show_Composition(Ar_CartoBodies(id, 19))

        'Show
        Panel_PlanetInfo.Visible = True
        ' Refresh repaints the form after the panel is made visible.
        Refresh()

    End Sub

End Class
