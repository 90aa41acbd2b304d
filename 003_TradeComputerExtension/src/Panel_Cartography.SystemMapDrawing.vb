' Draws a system map with up to seven star slots across the top and an eight-column by six-row
' grid of body pictures and labels below them. It reads the shared arrays Ar_SVStars, Ar_SVBodies,
' Ar_CartoStars, Ar_CartoBodies and Ar_DBStars, with AzSVStars and AzSVBodies giving how many
' stars and bodies they hold. Show_System finds each control by a name prefix plus a slot number.
' It loads a picture for each slot from CartoPicsPath, or falls back to a built-in icon, an
' asteroid image or a PlanetType bitmap, and records the result in StarPicsID and BodyPicsID. The
' scroll bars SB_SystemX and SB_SystemY choose which bodies land in the grid, and the connector
' bars BodyLongBar, BodyBar and VExtender are resized to link the occupied slots. The arrays and
' counts must be filled, and SystemViewID must point at the shown system's row in Ar_DBStars,
' before the call.
Imports Newtonsoft.Json.Linq
Imports System.Management
Imports System.Security.Cryptography
Imports System.IO

Partial Public Class Panel_Cartography
    Inherits Form

#Region "Subroutines"

    ''' <summary>
    ''' Rebuilds the whole map on every call and finishes by showing and repainting Panel_SystemMap,
    ''' so it can be called again after any scroll value or array change.
    ''' </summary>
    Public Sub Show_System()

        ' Layout is suspended for the many visibility and size changes below and resumed only once
        ' every slot is set.
        Me.SuspendLayout()
        ' The picture box arrays are reassigned on each call. StarPics is 0-based, so slot n lives
        ' at index n - 1, while StarPicsID is indexed 1 to 7. BodyPicsN holds the six rows of view
        ' column N, also 0-based, so view row r is BodyPicsN(r - 1).
        StarPics = {SunPicture1, SunPicture2, SunPicture3, SunPicture4, SunPicture5, SunPicture6, SunPicture7}
        BodyPics1 = {Row1Body1, Row1Body2, Row1Body3, Row1Body4, Row1Body5, Row1Body6}
        BodyPics2 = {Row2Body1, Row2Body2, Row2Body3, Row2Body4, Row2Body5, Row2Body6}
        BodyPics3 = {Row3Body1, Row3Body2, Row3Body3, Row3Body4, Row3Body5, Row3Body6}
        BodyPics4 = {Row4Body1, Row4Body2, Row4Body3, Row4Body4, Row4Body5, Row4Body6}
        BodyPics5 = {Row5Body1, Row5Body2, Row5Body3, Row5Body4, Row5Body5, Row5Body6}
        BodyPics6 = {Row6Body1, Row6Body2, Row6Body3, Row6Body4, Row6Body5, Row6Body6}
        BodyPics7 = {Row7Body1, Row7Body2, Row7Body3, Row7Body4, Row7Body5, Row7Body6}
        BodyPics8 = {Row8Body1, Row8Body2, Row8Body3, Row8Body4, Row8Body5, Row8Body6}

        ' These are control name prefixes, and a slot number is appended to form the full name.
        ' Because & binds more loosely than + and -, SBodyString1 & (BodyCounter2) - SystemY
        ' appends the difference. Example: BodyCounter2 = 5 and SystemY = 3 gives TXT_Row1Body2.
        Dim BodyBarString As String = "BodyBar"
        Dim ExtenderString As String = "VExtender"
        Dim SBodyString1 As String = "TXT_Row1Body"
        Dim SBodyString2 As String = "TXT_Row2Body"
        Dim SBodyString3 As String = "TXT_Row3Body"
        Dim SBodyString4 As String = "TXT_Row4Body"
        Dim SBodyString5 As String = "TXT_Row5Body"
        Dim SBodyString6 As String = "TXT_Row6Body"
        Dim SBodyString7 As String = "TXT_Row7Body"
        Dim SBodyString8 As String = "TXT_Row8Body"
        Dim DistanceString As String = "Distance"
        Dim BodyString As String = "Txt_Sun"

        ' Clear_SystemView runs before any slot is filled.
        Clear_SystemView()
        ' The scroll values are read once, so every slot in this pass uses the same offsets. Only
        ' the body grid uses them; the star row is not shifted by either value.
        Dim SystemX As Integer = SB_SystemX.Value
        Dim SystemY As Integer = SB_SystemY.Value

        ' Star slots 1 to 7 map directly to Ar_SVStars rows 0 to 6. Slots past AzSVStars are
        ' hidden, except slot 1, which is shown in every case.
        For SVStarIndex As Integer = 1 To 7

            Dim StarFileName As String
            ' Searches the form's whole control tree for Txt_Sun1 to Txt_Sun7. FoundStar(0) is
            ' read directly, so a label with this exact name must exist for every slot.
            Dim FoundStar As Control() = Me.Controls.Find(BodyString & SVStarIndex, True)

            ' StarPicsID records what the slot last showed: 1 for an image loaded from file, -1
            ' for the built-in star icon. An unset 0 becomes 1, so the icon test below treats a
            ' slot that was never used as not yet showing the icon.
            If StarPicsID(SVStarIndex) = 0 Then StarPicsID(SVStarIndex) = 1

            If SVStarIndex <= AzSVStars Then

                ' Ar_SVStars column 4 is the row index into Ar_CartoStars. The path joins
                ' CartoPicsPath, then the folder from column 2 of the Ar_DBStars row that the
                ' Ar_CartoStars entry points to, then the star name from Ar_CartoStars column 2,
                ' then .png.
                StarFileName = CartoPicsPath & Ar_DBStars(Ar_CartoStars(Ar_SVStars(SVStarIndex - 1, 4), 1), 2) & "\" & Ar_CartoStars(Ar_SVStars(SVStarIndex - 1, 4), 2) & ".png"
                ' Every asterisk is removed from the whole path, folder part included, so names
                ' stored with a * map to file names without it.
                StarFileName = Replace(StarFileName, "*", "")

                ' The existence test is made on the full path, but the picture actually loaded is
                ' the one at the path ThumbPic returns for it, with backslashes turned into the
                ' platform's separator.
                If File.Exists(StarFileName) Then

                    Dim StarBitmap As Bitmap = Image.FromFile((ThumbPic(StarFileName)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    ' Copying into a new Bitmap and disposing the one from Image.FromFile releases
                    ' the lock GDI+ keeps on the source file while that image is alive.
                    StarPics(SVStarIndex - 1).Image = New Bitmap(StarBitmap)
                    StarBitmap.Dispose()
                    StarPicsID(SVStarIndex) = 1

                Else

                    ' The icon resource is assigned only when the slot did not already hold it
                    ' from an earlier call. Either way, the slot is then marked -1.
                    If StarPicsID(SVStarIndex) <> -1 Then StarPics(SVStarIndex - 1).Image = My.Resources.Icon_Star
                    StarPicsID(SVStarIndex) = -1

                End If

                ' The picture box is shown for every listed star, whether it got a file image or
                ' the icon.
                StarPics(SVStarIndex - 1).Visible = True

                ' Tag keeps the full star name, and Text removes the system name plus one space.
                ' Example: with system name X and star name X A, the label reads A; a star name
                ' without that text is shown unchanged. Replace removes every occurrence, not only
                ' a leading one.
                FoundStar(0).Tag = Ar_SVStars(SVStarIndex - 1, 1)
                FoundStar(0).Text = Replace(Ar_SVStars(SVStarIndex - 1, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                FoundStar(0).Visible = True

            ElseIf SVStarIndex = 1 Then

                ' This case covers a system with no listed stars (AzSVStars below 1). Slot 1 still
                ' shows the star icon, and its label's text and tag hold the system name itself.
                StarPics(SVStarIndex - 1).Visible = True
                If StarPicsID(SVStarIndex) <> -1 Then StarPics(SVStarIndex - 1).Image = My.Resources.Icon_Star
                StarPicsID(SVStarIndex) = -1
                FoundStar(0).Text = Ar_DBStars(SystemViewID, 2)
                FoundStar(0).Tag = Ar_DBStars(SystemViewID, 2)
                FoundStar(0).Visible = True

            Else

                ' Unused star slots are hidden, and their images are left as they were.
                StarPics(SVStarIndex - 1).Visible = False
                FoundStar(0).Visible = False

            End If

        Next

        GC.Collect()

        '===== BODIES

        BodyLongBar.Width = 0
        ' BodyLongBar starts each pass at zero width, and the column loop below widens it up to
        ' the last occupied column.
        BodyLongBar.Visible = True

        ' BodyCounter is the 1-based index into Ar_SVBodies, and BodyCounter - SystemX is the view
        ' column, 1 to 8. Example: SystemX = 2 shows bodies 3 to 10 in columns 1 to 8. Indices
        ' beyond AzSVBodies go to the empty-column branch.
        For BodyCounter As Integer = 1 + SystemX To 8 + SystemX

            ' Distance and BodyBar controls are numbered one higher than the view column, so
            ' column 1 uses Distance2 and BodyBar2. The vertical extender uses the column number
            ' itself, VExtender1_WD3. Each of these names must exist, since element (0) is read
            ' without a check.
            Dim FoundDistance As Control() = Me.Controls.Find(DistanceString & BodyCounter + 1 - SystemX, True)
            Dim FoundBodyBar As Control() = Me.Controls.Find(BodyBarString & BodyCounter + 1 - SystemX, True)
            Dim FoundExtender As Control() = Me.Controls.Find(ExtenderString & BodyCounter - SystemX & "_WD3", True)

            ' Horizontal bar: while more bodies follow this one, the bar reaches HExtender_WD3
            ' plus 10 pixels and that extender is shown. Otherwise the bar stops at the right edge
            ' of this column's BodyBar. Example with AzSVBodies = 3 and SystemX = 0: columns 1 and
            ' 2 stretch it to the extender, column 3 sets it to BodyBar4's right edge, and columns
            ' 4 to 8 leave it there because their AzSVBodies tests fail.
            If BodyCounter < AzSVBodies Then
                BodyLongBar.Width = HExtender_WD3.Left + 10 - BodyLongBar.Left
                HExtender_WD3.Visible = True
            Else
                HExtender_WD3.Visible = False
                If BodyCounter - SystemX = 1 And AzSVBodies > 0 Then BodyLongBar.Width = BodyBar2.Left + BodyBar2.Width - BodyLongBar.Left
                If BodyCounter - SystemX = 2 And AzSVBodies > 1 Then BodyLongBar.Width = BodyBar3.Left + BodyBar3.Width - BodyLongBar.Left
                If BodyCounter - SystemX = 3 And AzSVBodies > 2 Then BodyLongBar.Width = BodyBar4.Left + BodyBar4.Width - BodyLongBar.Left
                If BodyCounter - SystemX = 4 And AzSVBodies > 3 Then BodyLongBar.Width = BodyBar5.Left + BodyBar5.Width - BodyLongBar.Left
                If BodyCounter - SystemX = 5 And AzSVBodies > 4 Then BodyLongBar.Width = BodyBar6.Left + BodyBar6.Width - BodyLongBar.Left
                If BodyCounter - SystemX = 6 And AzSVBodies > 5 Then BodyLongBar.Width = BodyBar7.Left + BodyBar7.Width - BodyLongBar.Left
                If BodyCounter - SystemX = 7 And AzSVBodies > 6 Then BodyLongBar.Width = BodyBar8.Left + BodyBar8.Width - BodyLongBar.Left
                If BodyCounter - SystemX = 8 And AzSVBodies > 7 Then BodyLongBar.Width = BodyBar9.Left + BodyBar9.Width - BodyLongBar.Left
            End If

            ' The column holds a body. Ar_SVBodies(BodyCounter, 1, 0) is its distance, and
            ' Ar_SVBodies(BodyCounter, 0, 0) is the number of entries listed below it.
            If BodyCounter <= AzSVBodies Then

                ' Format rounds to whole units and adds the culture's group separators, then a
                ' space and the unit text CL_ls. Example: 12345.6 shows as 12,346 under an English
                ' culture, and 0 shows as 0.
                FoundDistance(0).Text = Format(Ar_SVBodies(BodyCounter, 1, 0), "###,##0") & " " & CL_ls
                FoundDistance(0).Visible = True
                FoundBodyBar(0).Visible = True

                ' The six view rows are shifted by SystemY, so view row r shows entry r + SystemY
                ' of the column.
                For BodyCounter2 As Integer = 1 + SystemY To 6 + SystemY

                    ' All eight label lookups run for every row, but only the one that matches the
                    ' current view column is read.
                    Dim FoundSBody1 As Control() = Me.Controls.Find(SBodyString1 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody2 As Control() = Me.Controls.Find(SBodyString2 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody3 As Control() = Me.Controls.Find(SBodyString3 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody4 As Control() = Me.Controls.Find(SBodyString4 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody5 As Control() = Me.Controls.Find(SBodyString5 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody6 As Control() = Me.Controls.Find(SBodyString6 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody7 As Control() = Me.Controls.Find(SBodyString7 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody8 As Control() = Me.Controls.Find(SBodyString8 & (BodyCounter2) - SystemY, True)

                    ' BodyPicsID is indexed by view column and row. As with stars, an unset 0
                    ' becomes 1, and it is set to 1 again whenever a picture is loaded from file.
                    If BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 0 Then BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                    ' The cell holds a body when its entry index is within the column's count.
                    ' Otherwise the Else branch hides this cell's picture and label.
                    If BodyCounter2 <= Ar_SVBodies(BodyCounter, 0, 0) Then

                        Dim FSVPicStr As String

                        ' A non-zero field 4 means field 3 already holds the full picture path.
                        ' Otherwise the path is built as for stars: field 5 gives the row in
                        ' Ar_CartoBodies, and field 1, the body name, gives the file name.
                        If Ar_SVBodies(BodyCounter, BodyCounter2, 4) <> 0 Then
                            FSVPicStr = Ar_SVBodies(BodyCounter, BodyCounter2, 3)
                        Else
                            FSVPicStr = CartoPicsPath & Ar_DBStars(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 1), 2) & "\" & Ar_SVBodies(BodyCounter, BodyCounter2, 1) & ".png"
                        End If

                        FSVPicStr = Replace(FSVPicStr, "*", "")

                        ' Exactly one of the eight blocks below runs per pass, chosen by the view
                        ' column. Each writes its own BodyPics array and TXT_Row label but follows
                        ' the same image, label and bar steps.
                        If (BodyCounter - SystemX) = 1 Then

                            ' When the full-size file is missing, the cell gets a fallback image.
                            ' An empty Ar_CartoBodies field 7 selects the asteroid belt picture
                            ' from AppPath\GFX\Misc, and any other value is passed to PlanetType.
                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics1(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics1(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            Else

                                ' The full-size file exists. The ThumbPic path must also exist for
                                ' its picture to be loaded and for BodyPicsID to be set to 1.
                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics1(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    ' In column 1 this fallback calls PlanetType even when field 7
                                    ' is empty. Columns 2 to 8 test field 7 here and use the
                                    ' asteroid belt picture for an empty value.
                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics1(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            End If

                            ' Tag keeps the full body name, while the Text set below removes the
                            ' system name and one space, as for stars.
                            FoundSBody1(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)

                            BodyPics1(BodyCounter2 - SystemY - 1).Visible = True

                            ' Field 6 is evaluated as a Boolean: true draws the label in cyan,
                            ' false in white.
                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody1(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody1(0).ForeColor = Color.White
                            End If

                            FoundSBody1(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody1(0).Visible = True

                            ' This sets the vertical bar of this column. On every row before the
                            ' column's last body, the bar reaches the extender's top plus 10 and
                            ' the extender is shown. On the last body, it ends at the top of that
                            ' body's picture. Rows run in order, so the last visible body sets the
                            ' final height. Example with 2 bodies and SystemY = 0: row 1 stretches
                            ' the bar to the extender, and row 2 ends it at BodyPicsN(1).Top.
                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics1(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                        ' Column 2 repeats column 1's steps on BodyPics2 and the TXT_Row2Body
                        ' labels. Here the field 7 test is also applied when the ThumbPic file is
                        ' missing.
                        If (BodyCounter - SystemX) = 2 Then

                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics2(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B2Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics2(BodyCounter2 - SystemY - 1).Image = New Bitmap(B2Bitmap)

                                End If

                            Else

                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B2Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics2(BodyCounter2 - SystemY - 1).Image = New Bitmap(B2Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    ' This is the same choice as for a missing full-size file: an
                                    ' empty field 7 gives the asteroid belt picture, anything else
                                    ' PlanetType.
                                    If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                        Dim B2Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        BodyPics2(BodyCounter2 - SystemY - 1).Image = New Bitmap(B2Bitmap)

                                    Else

                                        Dim B2Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                        BodyPics2(BodyCounter2 - SystemY - 1).Image = New Bitmap(B2Bitmap)

                                    End If

                                End If

                            End If

                            BodyPics2(BodyCounter2 - SystemY - 1).Visible = True

                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody2(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody2(0).ForeColor = Color.White
                            End If

                            FoundSBody2(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)
                            FoundSBody2(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody2(0).Visible = True

                            ' The same bar rule as column 1 applies, using BodyBar3 and
                            ' VExtender2_WD3 found for this column.
                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics2(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                        ' Columns 3 to 8 below follow column 2's structure exactly and differ only
                        ' in the BodyPics array and label prefix they write.
                        If (BodyCounter - SystemX) = 3 Then

                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics3(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics3(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            Else

                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics3(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                        Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        BodyPics3(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    Else

                                        Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                        BodyPics3(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    End If

                                End If

                            End If

                            BodyPics3(BodyCounter2 - SystemY - 1).Visible = True

                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody3(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody3(0).ForeColor = Color.White
                            End If

                            FoundSBody3(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)
                            FoundSBody3(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody3(0).Visible = True

                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics3(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                        If (BodyCounter - SystemX) = 4 Then

                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics4(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics4(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            Else

                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics4(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                        Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        BodyPics4(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    Else

                                        Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                        BodyPics4(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    End If

                                End If

                            End If

                            BodyPics4(BodyCounter2 - SystemY - 1).Visible = True

                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody4(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody4(0).ForeColor = Color.White
                            End If

                            FoundSBody4(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)
                            FoundSBody4(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody4(0).Visible = True

                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics4(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                        If (BodyCounter - SystemX) = 5 Then

                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics5(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics5(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            Else

                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics5(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                        Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        BodyPics5(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    Else

                                        Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                        BodyPics5(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    End If

                                End If

                            End If

                            BodyPics5(BodyCounter2 - SystemY - 1).Visible = True

                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody5(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody5(0).ForeColor = Color.White
                            End If

                            FoundSBody5(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)
                            FoundSBody5(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody5(0).Visible = True

                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics5(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                        If (BodyCounter - SystemX) = 6 Then

                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics6(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics6(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            Else

                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics6(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                        Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        BodyPics6(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    Else

                                        Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                        BodyPics6(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    End If

                                End If

                            End If

                            BodyPics6(BodyCounter2 - SystemY - 1).Visible = True

                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody6(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody6(0).ForeColor = Color.White
                            End If

                            FoundSBody6(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)
                            FoundSBody6(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody6(0).Visible = True

                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics6(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                        If (BodyCounter - SystemX) = 7 Then

                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics7(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics7(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            Else

                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics7(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                        Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        BodyPics7(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    Else

                                        Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                        BodyPics7(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    End If

                                End If

                            End If

                            BodyPics7(BodyCounter2 - SystemY - 1).Visible = True

                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody7(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody7(0).ForeColor = Color.White
                            End If

                            FoundSBody7(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)
                            FoundSBody7(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody7(0).Visible = True

                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics7(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                        ' View column 8 is the rightmost. Its bar is BodyBar9 and its extender
                        ' VExtender8_WD3, following the one-higher numbering of the bar names.
                        If (BodyCounter - SystemX) = 8 Then

                            If Not File.Exists(FSVPicStr) Then

                                If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics8(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                Else

                                    Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                    BodyPics8(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                End If

                            Else

                                If File.Exists(ThumbPic(FSVPicStr)) Then

                                    Dim B1Bitmap As Bitmap = Image.FromFile((ThumbPic(FSVPicStr)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    BodyPics8(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)
                                    BodyPicsID(BodyCounter - SystemX, BodyCounter2 - SystemY) = 1

                                Else

                                    If Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7) = "" Then

                                        Dim B1Bitmap As Bitmap = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        BodyPics8(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    Else

                                        Dim B1Bitmap As Bitmap = PlanetType(Ar_CartoBodies(Ar_SVBodies(BodyCounter, BodyCounter2, 5), 7))
                                        BodyPics8(BodyCounter2 - SystemY - 1).Image = New Bitmap(B1Bitmap)

                                    End If

                                End If

                            End If

                            BodyPics8(BodyCounter2 - SystemY - 1).Visible = True

                            If Ar_SVBodies(BodyCounter, BodyCounter2, 6) Then
                                FoundSBody8(0).ForeColor = Color.Cyan
                            Else
                                FoundSBody8(0).ForeColor = Color.White
                            End If

                            FoundSBody8(0).Tag = Ar_SVBodies(BodyCounter, BodyCounter2, 1)
                            FoundSBody8(0).Text = Replace(Ar_SVBodies(BodyCounter, BodyCounter2, 1), Ar_DBStars(SystemViewID, 2) & " ", "")
                            FoundSBody8(0).Visible = True

                            If BodyCounter2 < Ar_SVBodies(BodyCounter, 0, 0) Then
                                FoundBodyBar(0).Height = FoundExtender(0).Top + 10 - FoundBodyBar(0).Top
                                FoundExtender(0).Visible = True
                            Else
                                FoundExtender(0).Visible = False
                                FoundBodyBar(0).Height = BodyPics8(BodyCounter2 - SystemY - 1).Top - FoundBodyBar(0).Top
                            End If

                        End If

                    Else

                        ' This cell is past the column's last body, so the extender is hidden
                        ' again. If every row is past the count, as when SystemY is at least the
                        ' count, no row changes the bar height.
                        FoundExtender(0).Visible = False

                        ' Only the current view column's cell is hidden. The other seven tests
                        ' fail on this pass.
                        If (BodyCounter - SystemX) = 1 Then
                            BodyPics1(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody1(0).Visible = False
                        End If
                        If (BodyCounter - SystemX) = 2 Then
                            BodyPics2(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody2(0).Visible = False
                        End If
                        If (BodyCounter - SystemX) = 3 Then
                            BodyPics3(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody3(0).Visible = False
                        End If
                        If (BodyCounter - SystemX) = 4 Then
                            BodyPics4(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody4(0).Visible = False
                        End If
                        If (BodyCounter - SystemX) = 5 Then
                            BodyPics5(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody5(0).Visible = False
                        End If
                        If (BodyCounter - SystemX) = 6 Then
                            BodyPics6(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody6(0).Visible = False
                        End If
                        If (BodyCounter - SystemX) = 7 Then
                            BodyPics7(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody7(0).Visible = False
                        End If
                        If (BodyCounter - SystemX) = 8 Then
                            BodyPics8(BodyCounter2 - SystemY - 1).Visible = False
                            FoundSBody8(0).Visible = False
                        End If

                    End If

                Next

            Else

                ' The column has no body at this scroll offset, so its distance label, bar and
                ' extender are hidden along with the six cells below it.
                FoundDistance(0).Visible = False
                FoundBodyBar(0).Visible = False
                FoundExtender(0).Visible = False

                ' The row loop still runs six times so that every cell of the column is hidden,
                ' whatever an earlier call showed there.
                For BodyCounter2 As Integer = 1 + SystemY To 6 + SystemY

                    Dim FoundSBody1 As Control() = Me.Controls.Find(SBodyString1 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody2 As Control() = Me.Controls.Find(SBodyString2 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody3 As Control() = Me.Controls.Find(SBodyString3 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody4 As Control() = Me.Controls.Find(SBodyString4 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody5 As Control() = Me.Controls.Find(SBodyString5 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody6 As Control() = Me.Controls.Find(SBodyString6 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody7 As Control() = Me.Controls.Find(SBodyString7 & (BodyCounter2) - SystemY, True)
                    Dim FoundSBody8 As Control() = Me.Controls.Find(SBodyString8 & (BodyCounter2) - SystemY, True)
                    If (BodyCounter - SystemX) = 1 Then
                        BodyPics1(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody1(0).Visible = False
                    End If
                    If (BodyCounter - SystemX) = 2 Then
                        BodyPics2(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody2(0).Visible = False
                    End If
                    If (BodyCounter - SystemX) = 3 Then
                        BodyPics3(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody3(0).Visible = False
                    End If
                    If (BodyCounter - SystemX) = 4 Then
                        BodyPics4(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody4(0).Visible = False
                    End If
                    If (BodyCounter - SystemX) = 5 Then
                        BodyPics5(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody5(0).Visible = False
                    End If
                    If (BodyCounter - SystemX) = 6 Then
                        BodyPics6(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody6(0).Visible = False
                    End If
                    If (BodyCounter - SystemX) = 7 Then
                        BodyPics7(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody7(0).Visible = False
                    End If
                    If (BodyCounter - SystemX) = 8 Then
                        BodyPics8(BodyCounter2 - SystemY - 1).Visible = False
                        FoundSBody8(0).Visible = False
                    End If

                Next

            End If

        Next

        ' A full garbage collection runs after the body grid bitmaps have been created, just as
        ' after the star row.
        GC.Collect()

        ' Layout resumes only after every slot is set. The panel is then made visible, and Refresh
        ' forces an immediate repaint.
        Me.ResumeLayout()

        Panel_SystemMap.Visible = True
        Me.Refresh()


    End Sub

#End Region

End Class
