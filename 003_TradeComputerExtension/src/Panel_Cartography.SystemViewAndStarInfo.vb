' Drives the system-view part of the cartography form: it hides the star and body pictures and
' labels, tracks the mouse over them, and opens a detail panel when one is clicked. A click on a
' sun picture looks up a star ID in Ar_SVStars and passes it to Info_Star. Info_Star fills the
' star panel from the Ar_CartoStars and Ar_DBStars rows and derives volume, gravity, density and
' distances from them. A click on a body picture reads Ar_SVBodies, offset by the two system
' scroll bars, and opens either Info_Body or Info_Market. Every handler takes its index from the
' last character of the sender's control name, so the pictures must keep their RowNBodyM and
' SunPictureN naming.
Imports System.Math
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Functions

Partial Public Class Panel_Cartography
    Inherits Form

    '///////////////////////////////////////////
    '/// CLEAR SYSTEM VIEW OBJECTS
    '///////////////////////////////////////////
    Sub Clear_SystemView()

        'REINIT OBJECTS
        '---------------------
        Obj_Highlight.Visible = False
        ' Hides every extender, distance label, body bar and text label of the system view, so
        ' nothing shown for the previous system stays visible until it is set again.
        HExtender_WD3.Visible = False
        VExtender1_WD3.Visible = False
        VExtender2_WD3.Visible = False
        VExtender3_WD3.Visible = False
        VExtender4_WD3.Visible = False
        VExtender5_WD3.Visible = False
        VExtender6_WD3.Visible = False
        VExtender7_WD3.Visible = False
        VExtender8_WD3.Visible = False
        BodyLongBar.Visible = False

        Distance2.Visible = False
        Distance3.Visible = False
        Distance4.Visible = False
        Distance5.Visible = False
        Distance6.Visible = False
        Distance7.Visible = False
        Distance8.Visible = False
        Distance9.Visible = False

        BodyBar2.Visible = False
        BodyBar3.Visible = False
        BodyBar4.Visible = False
        BodyBar5.Visible = False
        BodyBar6.Visible = False
        BodyBar7.Visible = False
        BodyBar8.Visible = False
        BodyBar9.Visible = False

        ' TXT_Sun1 to TXT_Sun7 pair with SunPicture1 to SunPicture7; the hover handler finds them
        ' by building the name "Txt_Sun" plus the digit.
        TXT_Sun1.Visible = False
        TXT_Sun2.Visible = False
        TXT_Sun3.Visible = False
        TXT_Sun4.Visible = False
        TXT_Sun5.Visible = False
        TXT_Sun6.Visible = False
        TXT_Sun7.Visible = False

        ' The body labels form a grid of 8 rows by 6 bodies, matching the RowNBodyM pictures whose
        ' names the click and hover handlers parse.
        TXT_Row1Body1.Visible = False
        TXT_Row1Body2.Visible = False
        TXT_Row1Body3.Visible = False
        TXT_Row1Body4.Visible = False
        TXT_Row1Body5.Visible = False
        TXT_Row1Body6.Visible = False

        TXT_Row2Body1.Visible = False
        TXT_Row2Body2.Visible = False
        TXT_Row2Body3.Visible = False
        TXT_Row2Body4.Visible = False
        TXT_Row2Body5.Visible = False
        TXT_Row2Body6.Visible = False

        TXT_Row3Body1.Visible = False
        TXT_Row3Body2.Visible = False
        TXT_Row3Body3.Visible = False
        TXT_Row3Body4.Visible = False
        TXT_Row3Body5.Visible = False
        TXT_Row3Body6.Visible = False

        TXT_Row4Body1.Visible = False
        TXT_Row4Body2.Visible = False
        TXT_Row4Body3.Visible = False
        TXT_Row4Body4.Visible = False
        TXT_Row4Body5.Visible = False
        TXT_Row4Body6.Visible = False

        TXT_Row5Body1.Visible = False
        TXT_Row5Body2.Visible = False
        TXT_Row5Body3.Visible = False
        TXT_Row5Body4.Visible = False
        TXT_Row5Body5.Visible = False
        TXT_Row5Body6.Visible = False

        TXT_Row6Body1.Visible = False
        TXT_Row6Body2.Visible = False
        TXT_Row6Body3.Visible = False
        TXT_Row6Body4.Visible = False
        TXT_Row6Body5.Visible = False
        TXT_Row6Body6.Visible = False

        TXT_Row7Body1.Visible = False
        TXT_Row7Body2.Visible = False
        TXT_Row7Body3.Visible = False
        TXT_Row7Body4.Visible = False
        TXT_Row7Body5.Visible = False
        TXT_Row7Body6.Visible = False

        TXT_Row8Body1.Visible = False
        TXT_Row8Body2.Visible = False
        TXT_Row8Body3.Visible = False
        TXT_Row8Body4.Visible = False
        TXT_Row8Body5.Visible = False
        TXT_Row8Body6.Visible = False

        'RESET PICS
        '-----------------
        For x As Integer = 0 To 6
            ' The loop covers StarPics indices 0 to 6. The x = 6 guard means the BodyPics arrays
            ' are only touched at indices 0 to 5.
            StarPics(x).Visible = False
            If Not x = 6 Then
                BodyPics1(x).Visible = False
                BodyPics2(x).Visible = False
                BodyPics3(x).Visible = False
                BodyPics4(x).Visible = False
                BodyPics5(x).Visible = False
                BodyPics6(x).Visible = False
                BodyPics7(x).Visible = False
                BodyPics8(x).Visible = False
            End If
        Next

    End Sub

    '///////////////////////////////////////////////
    '/// SELECT SOL
    '///////////////////////////////////////////////
    Private Sub SunPicture1_Click(sender As Object, e As EventArgs) Handles SunPicture6.Click, SunPicture5.Click, SunPicture4.Click, SunPicture3.Click, SunPicture2.Click, SunPicture1.Click, SunPicture7.Click

        'GET BODY ID
        Dim TagID As Integer = CInt(Strings.Right(CType(sender, Control).Name, 1))

        'CHECK IF CONTROL WAS LOADED
        If AzSVStars <> 0 Then

            'CHANGE BUTTONS STYLE
            BTN_SystemInfo.BackColor = Color.White
            ' Same button styling as the body click handler: System Info is drawn in inverted
            ' colours as the active tab, and Star Catalog in normal colours.
            BTN_SystemInfo.ForeColor = Color.Black
            BTN_StarCatalog.BackColor = Color.Black
            BTN_StarCatalog.ForeColor = Color.White

            'DISPLAY PLANET INFOS PANEL & DISABLE OTHERS
            Panel_PlanetInfo.Visible = False
            ' The planet panel, markets form and star list are all hidden, so the star panel is
            ' the only detail view shown.
            FRM_Markets.Visible = False
            StarListView.Visible = False

            'DISPLAY INFO
            Info_Star(Ar_SVStars(TagID - 1, 4))

            'PANEL STAR INFO
            Panel_StarInfo.Visible = True
            ' BringToFront puts the panel on top of overlapping controls, and Refresh repaints the
            ' form right away instead of waiting for the message loop.
            Panel_StarInfo.BringToFront()
            Refresh()

        End If

    End Sub

    '/////////////////////////////////////////////
    '/// MOUSE INTERACTION
    '////////////////////////////////////////////
    Private Sub SunPicture1_MouseLeave(sender As Object, e As EventArgs) Handles SunPicture6.MouseLeave, SunPicture5.MouseLeave, SunPicture4.MouseLeave, SunPicture3.MouseLeave, SunPicture2.MouseLeave, SunPicture1.MouseLeave, SunPicture7.MouseLeave, Row1Body6.MouseLeave, Row1Body5.MouseLeave, Row1Body4.MouseLeave, Row1Body3.MouseLeave, Row1Body2.MouseLeave, Row1Body1.MouseLeave, Row7Body6.MouseLeave, Row7Body5.MouseLeave, Row7Body4.MouseLeave, Row7Body3.MouseLeave, Row7Body2.MouseLeave, Row7Body1.MouseLeave, Row6Body6.MouseLeave, Row6Body5.MouseLeave, Row6Body4.MouseLeave, Row6Body3.MouseLeave, Row6Body2.MouseLeave, Row6Body1.MouseLeave, Row5Body6.MouseLeave, Row5Body5.MouseLeave, Row5Body4.MouseLeave, Row5Body3.MouseLeave, Row5Body2.MouseLeave, Row5Body1.MouseLeave, Row4Body6.MouseLeave, Row4Body5.MouseLeave, Row4Body4.MouseLeave, Row4Body3.MouseLeave, Row4Body2.MouseLeave, Row4Body1.MouseLeave, Row3Body6.MouseLeave, Row3Body5.MouseLeave, Row3Body4.MouseLeave, Row3Body3.MouseLeave, Row3Body2.MouseLeave, Row3Body1.MouseLeave, Row2Body6.MouseLeave, Row2Body5.MouseLeave, Row2Body4.MouseLeave, Row2Body3.MouseLeave, Row2Body2.MouseLeave, Row2Body1.MouseLeave, Row8Body6.MouseLeave, Row8Body5.MouseLeave, Row8Body4.MouseLeave, Row8Body3.MouseLeave, Row8Body2.MouseLeave, Row8Body1.MouseLeave
        ' One shared handler for every star and body picture. Hiding the highlight here means the
        ' next MouseMove always sees it as not visible and redraws it.
        Obj_Highlight.Visible = False
    End Sub

    ''' <summary>
    ''' Every handled sender is cast to PictureBox, so each control in this list must be a
    ''' PictureBox or the cast throws. The highlight frame is placed 2 pixels above and left of the
    ''' hovered picture.
    ''' </summary>
    Private Sub SunPicture1_MouseMove(sender As Object, e As MouseEventArgs) Handles SunPicture6.MouseMove, SunPicture5.MouseMove, SunPicture4.MouseMove, SunPicture3.MouseMove, SunPicture2.MouseMove, SunPicture1.MouseMove, SunPicture7.MouseMove, Row1Body6.MouseMove, Row1Body5.MouseMove, Row1Body4.MouseMove, Row1Body3.MouseMove, Row1Body2.MouseMove, Row1Body1.MouseMove, Row7Body6.MouseMove, Row7Body5.MouseMove, Row7Body4.MouseMove, Row7Body3.MouseMove, Row7Body2.MouseMove, Row7Body1.MouseMove, Row6Body6.MouseMove, Row6Body5.MouseMove, Row6Body4.MouseMove, Row6Body3.MouseMove, Row6Body2.MouseMove, Row6Body1.MouseMove, Row5Body6.MouseMove, Row5Body5.MouseMove, Row5Body4.MouseMove, Row5Body3.MouseMove, Row5Body2.MouseMove, Row5Body1.MouseMove, Row4Body6.MouseMove, Row4Body5.MouseMove, Row4Body4.MouseMove, Row4Body3.MouseMove, Row4Body2.MouseMove, Row4Body1.MouseMove, Row3Body6.MouseMove, Row3Body5.MouseMove, Row3Body4.MouseMove, Row3Body3.MouseMove, Row3Body2.MouseMove, Row3Body1.MouseMove, Row2Body6.MouseMove, Row2Body5.MouseMove, Row2Body4.MouseMove, Row2Body3.MouseMove, Row2Body2.MouseMove, Row2Body1.MouseMove, Row8Body6.MouseMove, Row8Body5.MouseMove, Row8Body4.MouseMove, Row8Body3.MouseMove, Row8Body2.MouseMove, Row8Body1.MouseMove

        'GET OBJECT INFOS
        Dim o As PictureBox = CType(sender, PictureBox)
        ' Same object as o, typed as Control for SetToolTip.
        Dim c As Control = CType(sender, Control)
        ' Val reads only the final character of the name: "Row3Body5" gives 5 and "SunPicture4"
        ' gives 4. A name ending in a non-digit gives 0.
        Dim TagID As Long = CLng(Val(Strings.Right(o.Name, 1)))

        'CHECK IF HIGHLIGHT IS NOT ALREADY VISIBLE ON HIS ACTUAL POSITION (SO NO BLINK) OR IF IT IS NOT VISIBLE
        If Not Obj_Highlight.Left = o.Left - 2 Or Obj_Highlight.Visible = False Then

            'DISPLAY HIGHLIGHT
            Dim Check_Txt As String = ""
            ' A sun picture maps to its sun label, for example SunPicture4 gives "Txt_Sun4". A
            ' body picture maps to "Txt_" plus its own name, for example "Txt_Row3Body5".
            ' Controls.Find matches names case-insensitively and searches child containers, so
            ' these names still find the TXT_ labels.
            If o.Name.Contains("Sun") = True Then
                Check_Txt = "Txt_Sun" & TagID
            Else
                Check_Txt = "Txt_" & o.Name
            End If

            'GET OBJECT INFOS
            Dim Txt As Control() = Controls.Find(Check_Txt, True)

            'CHANGE HIGHLIGHT POSITION
            Obj_Highlight.Top = o.Top - 2
            ' These steps only run when the highlight is hidden or sits at a different Left.
            ' Moving inside the same picture therefore does not reposition it or replay the sound
            ' on every mouse event.
            Obj_Highlight.Left = o.Left - 2
            Obj_Highlight.Visible = True

            'PLAY SOUND FX
            Play_List()

            'PROVISIONAL TOOLTIPS
            'STARS
            If AzSVStars <> 0 Then
                Replace(Txt(0).Text, Ar_DBStars(SystemViewID, 2), "")
                ' Txt(0) expects Controls.Find to have returned at least one control, and the
                ' tooltip text is taken from that label's Tag rather than its Text.
                Panel_ToolTip.SetToolTip(c, Txt(0).Tag.ToString)
            Else
                'BODIES (NORMAL MODE)
                Panel_ToolTip.SetToolTip(c, CStr(Ar_DBStars(SystemViewID, 2)))

            End If
        End If

    End Sub

    '///////////////////////////////////////////////
    '/// SELECT BODY INFORMATION DISPLAY
    '///////////////////////////////////////////////
    Private Sub Row1Body7_Click(sender As Object, e As EventArgs) Handles Row1Body1.Click, Row1Body2.Click, Row1Body3.Click, Row1Body4.Click, Row1Body5.Click, Row1Body6.Click, Row2Body1.Click, Row2Body2.Click, Row2Body3.Click, Row2Body4.Click, Row2Body5.Click, Row2Body6.Click, Row3Body1.Click, Row3Body2.Click, Row3Body3.Click, Row3Body4.Click, Row3Body5.Click, Row3Body6.Click, Row4Body5.Click, Row4Body4.Click, Row4Body3.Click, Row4Body2.Click, Row4Body1.Click, Row4Body6.Click, Row5Body5.Click, Row5Body4.Click, Row5Body3.Click, Row5Body2.Click, Row5Body1.Click, Row5Body6.Click, Row6Body1.Click, Row6Body2.Click, Row6Body3.Click, Row6Body4.Click, Row6Body5.Click, Row6Body6.Click, Row7Body6.Click, Row7Body5.Click, Row7Body4.Click, Row7Body3.Click, Row7Body2.Click, Row7Body1.Click, Row8Body6.Click, Row8Body5.Click, Row8Body4.Click, Row8Body3.Click, Row8Body2.Click, Row8Body1.Click

        ' The control name encodes the grid position. For "Row3Body5", Left(name, 4) is "Row3", so
        ' logY is 3, and BodyID is 5.
        Dim o As Control = CType(sender, Control)
        Dim BodyID As Integer = CInt(Strings.Right(o.Name, 1))
        Dim logY As Integer = CInt(Strings.Right(Strings.Left(o.Name, 4), 1))
        ' The scroll bar values shift the visible 8 by 6 grid across Ar_SVBodies. With Row3Body5,
        ' SB_SystemX = 2 and SB_SystemY = 4, the cell read is Ar_SVBodies(5, 9, ...).
        Dim logX As Integer = SB_SystemX.Value
        Dim logZ As Integer = SB_SystemY.Value

        ' Same tab styling as the sun click handler, so System Info is shown as active whichever
        ' kind of object was clicked.
        BTN_SystemInfo.BackColor = Color.White
        BTN_SystemInfo.ForeColor = Color.Black
        BTN_StarCatalog.BackColor = Color.Black
        BTN_StarCatalog.ForeColor = Color.White

        'TO HIDE CATALOGE STARS WITHOUT SWITCH ON KEYBOARD VISUAL INF
        StarListView.Visible = False

        'DISPLAY INFO BODY
        Panel_StarInfo.Visible = False

        ' Column 4 of the cell decides the panel. Zero means a body, whose ID is in column 5 and
        ' goes to Info_Body. Any other value is itself the market ID passed to Info_Market.
        If Ar_SVBodies(logY + logX, BodyID + logZ, 4) = 0 Then
            'IF BEGINS WITH '0' IT IS A BODY
            Info_Body(Ar_SVBodies(logY + logX, BodyID + logZ, 5))

            'DISPLAY PLANET INFOS PANEL & DISABLE OTHERS
            Panel_PlanetInfo.Visible = True
            ' Only one of the planet panel and the markets form is visible at a time; each branch
            ' shows one and hides the other.
            FRM_Markets.Visible = False

            'BRING TO FRONT THE INFORMATION WINDOW
            Panel_PlanetInfo.BringToFront()
        Else
            '1ST VALUE NOT 0 IT MEANS IT IS A MARKET
            Info_Market(CInt(Ar_SVBodies(logY + logX, BodyID + logZ, 4)))

            'DISPLAY PLANET INFOS PANEL & DISABLE OTHERS
            Panel_PlanetInfo.Visible = False
            FRM_Markets.Visible = True
            FRM_Markets.BringToFront()
        End If

        ' Repaints at once so the newly shown panel appears before any further work.
        Refresh()

    End Sub

    '//////////////////////////////////////////
    '/// INFORMATION WINDOWS FOR STARS/BODIES/MARKETS
    '//////////////////////////////////////////
    Sub Info_Star(ID As Integer)

        'DISABLE OTHER INFO PANELS
        Panel_PlanetInfo.Visible = False
        ' Hides the body and market views so only the star panel, made visible at the end,
        ' remains.
        FRM_Markets.Visible = False

        ' These fixed X, Y and Z coordinates are used only as the reference point for the
        ' distance-to-core calculation below.
        Dim Sol_Dist_X As Decimal = 25.219D
        Dim Sol_Dist_Y As Decimal = -20.906D
        Dim Sol_Dist_Z As Decimal = 25899.969D

        'STAR NAME
        '----------------
        INFOS_Value_StarName.Text = CStr(Ar_CartoStars(ID, 2))

        'STAR SYSTEM
        '----------------------
        INFOS_Value_StarSystem.Text = CStr(Ar_DBStars(Ar_CartoStars(ID, 1), 2) & " " & CL_StarSystem)

        'LUMINOSITY CLASS
        '-----------------------------
        INFOS_Value_Luminosity.Text = CStr(LuminosityClass(Ar_CartoStars(ID, 18)))

        'ABSOLUTE MAGNITUDE
        '---------------------------------
        INFOS_Value_AbsMagnitude.Text = CStr(Ar_CartoStars(ID, 7))

        ' STAR CLASS
        '---------------------------
        If Len(Ar_CartoStars(ID, 4)) < 3 Then
            ' A class string shorter than 3 characters gets the subtype from column 24 appended
            ' when it is above -1, then "-" and CL_Class. For example "G" with 2 gives "G2-" plus
            ' CL_Class, and "G" with -1 gives "G-" plus CL_Class. Longer strings are shown as
            ' stored.
            If Ar_CartoStars(ID, 24) > -1 Then _
            INFOS_Value_StarClass.Text = CStr(Ar_CartoStars(ID, 4) & Ar_CartoStars(ID, 24) & "-" & CL_Class) : _
            Else INFOS_Value_StarClass.Text = CStr(Ar_CartoStars(ID, 4) & "-" & CL_Class)
        Else
            ' Class strings of 3 characters or more are treated as complete and get no suffix.
            INFOS_Value_StarClass.Text = CStr(Ar_CartoStars(ID, 4))
        End If

        'DISTANCE TO SUN/EARTH (LS)
        '-----------------------------------------
        INFOS_Value_StarDistanceLS.Text = Format(Round(Ar_CartoStars(ID, 3), 1), "#,##0.0") & " " & CL_ls

        'RADIUS (KM)
        '---------------
        INFOS_Value_StarRadius.Text = Format(Ar_CartoStars(ID, 6) / 1000, "#,##0.000") & " KM"

        'VOLUME
        '-----------
        Dim Volume As Decimal

        '' Volume = (Radius divided by 1,000) cubed multiplied by 4 divided by 3 multiplied by Pi, in Earth volumes
        Volume = CDec(((4 / 3) * PI * ((CDbl(Ar_CartoStars(ID, 6) / 1000)) ^ 3)) / (1.08321 * 10 ^ 12))
        ' Column 6 is divided by 1000 to give km, so the volume in cubic km is divided by
        ' 1.08321e12, the Earth's volume in cubic km. A radius of 696,000,000 gives 696,000 km,
        ' about 1.412e18 cubic km, shown as about 1,303,800 Earths.
        INFOS_Value_StarVolume.Text = Format(Volume, "#,##0") & " x " & CheckLang("EARTH")

        'MASS
        '---------------
        INFOS_Value_StarMass.Text = Format(Ar_CartoStars(ID, 5), "#,##0.000") & " x " & CL_Sol

        'TEMPERATURE
        '------------------------
        INFOS_Value_StarTemp.Text = Format(Ar_CartoStars(ID, 15), "#,##0") & " K"

        '-----------------------------------------------------------------------
        '/// DENSITIES AND GRAVITIES
        '-----------------------------------------------------------------------

        'GRAVITY
        '------------
        Dim Gravity As Decimal

        ' Column 5 is mass in suns and 333000 converts it to Earth masses; the radius is divided
        ' by 6,378,160 to give Earth radii. A mass of 1 with radius 696,000,000 gives a ratio of
        ' 109.12, squared 11,907.6, so 333000 / 11,907.6 is about 27.97 g.
        Try
            ''Gravity(g) = Mass(Sol) x 333000 / (Radius / Earth radius)²
            Gravity = CDec((Ar_CartoStars(ID, 5) * 333000) / (CDbl(Ar_CartoStars(ID, 6) / 6378160) ^ 2))

        Catch ex As Exception
            ' A zero radius makes the division fail or yield a value CDec cannot hold, and the
            ' Catch turns it into 0.
            Gravity = 0
        End Try

        'GRAVITY
        '--------------------
        If Gravity = 0 Then
            ' 0 is the "unknown" marker, so a star stored with zero mass also shows as unknown
            ' rather than 0.00 g.
            INFOS_Value_StarGravity.Text = CL_Unknown
        Else
            INFOS_Value_StarGravity.Text = Format(Gravity, "#,##0.00") & " g"
        End If

        'DENSITE
        '-------------
        Dim Density As Decimal

        ' Earth masses divided by the Volume computed above, which is in Earth volumes, gives
        ' density relative to Earth. For the 1-sun example that is 333000 / 1,303,800, about
        ' 0.255. A zero Volume falls into the Catch.
        Try
            'Density = Mass(Earths) / Volume(Earths)
            Density = CDec((Ar_CartoStars(ID, 5) * 333000) / Volume)
        Catch ex As Exception
            Density = 0
        End Try

        'DENSITY
        '---------------
        If Density = 0 Then
            ' As with gravity, both a failed division and a real zero result show CL_Unknown.
            INFOS_Value_StarDensity.Text = CL_Unknown
        Else
            INFOS_Value_StarDensity.Text = Format(Density, "#,##0.000") & " x " & CL_Earth
        End If

        ' STAR AGE
        '--------------
        INFOS_Value_StarAge.Text = Format(Ar_CartoStars(ID, 14), "#,##0") & " " & CheckLang("MILLION YEARS")

        ' STAR ORBIT PERIOD
        '-------------------------------
        If Ar_CartoStars(ID, 8) > 15695000 Then
            'GREATER THAN ABOUT HALF A YEAR
            INFOS_Value_StarOrbitPeriod.Text = Format(Math.Round(Ar_CartoStars(ID, 8) / 365 / 3600 / 24, 2), "#,##0.000") & " " & CheckLang("YEARS")
        Else
            'UP TO ABOUT HALF A YEAR
            If Ar_CartoStars(ID, 8) = 0 Then
                ' A period of exactly 0 is shown as CL_No rather than 0.000 days.
                INFOS_Value_StarOrbitPeriod.Text = CL_No
            Else
                ' Periods up to 15,695,000 s are shown in days, for example 864,000 s gives 10.000
                ' days. Above that they switch to years of 31,536,000 s, so 63,072,000 s gives
                ' 2.000 years.
                INFOS_Value_StarOrbitPeriod.Text = Format(Math.Round(Ar_CartoStars(ID, 8) / 3600 / 24, 2), "#,##0.000") & " " & CL_Days
            End If
        End If

        ' STAR AXIS
        '--------------
        INFOS_Value_StarAxis.Text = Math.Round(Ar_CartoStars(ID, 19) / 149597870700, 3) & " " & CL_AU

        ' STAR ECCENTRICITY
        '--------------------------
        INFOS_Value_StarEccentricity.Text = Ar_CartoStars(ID, 20)

        ' STAR INCLINATION
        '-------------------------
        INFOS_Value_StarInclination.Text = Ar_CartoStars(ID, 21) & "°"

        ' STAR LONGITUDE PERIASTRONE
        '---------------------------------------
        INFOS_Value_StarPeriapsis.Text = Ar_CartoStars(ID, 22) & "°"

        ' DISTANCE WITH CONCERNED SUN
        '-------------------------------------
        INFOS_Value_StardistanceSol.Text = Format(Math.Round(GetStarDistance(Ar_CartoStars(ID, 1), 17072), 2), "#,##0.00") & " " & CL_ly

        ' DISTANCE WITH CORE
        '--------------------

        ' Calculate distance between two points
        Dim Distance As Decimal

        ''Dist=SQRT((Xa-Xb)² + (Ya-Yb)² + (Za-Zb)²)
        Distance = CDec(Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Ar_CartoStars(ID, 1), 3) - Sol_Dist_X) ^ 2 + CDbl(Ar_DBStars(Ar_CartoStars(ID, 1), 4) - Sol_Dist_Y) ^ 2 + CDbl(Ar_DBStars(Ar_CartoStars(ID, 1), 5) - Sol_Dist_Z) ^ 2) + 0.000001, 0))
        ' Columns 3, 4 and 5 of the star's Ar_DBStars row are taken as X, Y and Z. Math.Round uses
        ' banker's rounding by default, so the added 0.000001 makes an exact half round up: 12.5
        ' becomes 13 rather than 12.
        INFOS_Value_StarDistanceCore.Text = Format(Distance, "#,##0") & " " & CL_ly

        ' STAR ROTATION PERIOD
        '----------------------------------
        INFOS_Value_StarRotationPeriod.Text = Format(Math.Round((Ar_CartoStars(ID, 9) / 3600) / 24, 2), "#,##0.000") & " " & CL_Days

        ' STAR TILT
        '--------------
        INFOS_Value_StarTilt.Text = Math.Round(Ar_CartoStars(ID, 23), 2) & "°"

        ' STARS RINGS
        '--------------
        ' HIDE RINGS IF THE STAR HAS NONE, ELSE DISPLAY THEM
        If Ar_CartoStars(ID, 12) = "" Then
            ' An empty column 12 hides the rings caption, both divider lines and the value.
            ' Otherwise the text is filled in and all four are shown, so no rings from a previous
            ' star stay visible.
            INFOS_TXT_StarRing.Visible = False
            INFOS_TXT_StarRingsLineT.Visible = False
            INFOS_TXT_StarRingsLineB.Visible = False
            INFOS_Value_StarRings.Visible = False
        Else
            INFOS_Value_StarRings.Text = CStr(Ar_CartoStars(ID, 12))
            INFOS_TXT_StarRing.Visible = True
            INFOS_TXT_StarRingsLineT.Visible = True
            INFOS_TXT_StarRingsLineB.Visible = True
            INFOS_Value_StarRings.Visible = True
        End If

        '--------------  END STAR ----------- 

        ' DISPLAY INFO STAR
        Panel_StarInfo.Visible = True

        ' The panel is made visible only after every field is filled, and Refresh then repaints it
        ' in one pass.
        Refresh()

    End Sub

End Class
