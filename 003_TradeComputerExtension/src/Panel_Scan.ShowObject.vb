' Fills the scan panel's detail view for the currently selected scan entry, reading only from
' shared arrays. The selected row of Ar_FTRScans gives a row index (column 1) and a kind (column
' 3): stars are read from Ar_CartoStars and shown in Panel_StarData, anything else from
' Ar_CartoBodies in Panel_BodyData. Class names are matched against lookup tables to get a
' displayed class and a credit value from GetStarValue or GetPlanetValue. A zero or empty source
' field shows an unknown or no label instead of a number. A picture is loaded from CartoPicsPath
' or replaced by a built-in image, and the form is refreshed only when no guard exits early.
Imports System.IO

Partial Public Class Panel_Scan
    Inherits Form

    Public Sub Show_Object()
        ' Stays zero when no class table entry matches, so the title then reads "[0 CR.]".
        Dim Temp_Quote As Decimal
        ' ScanSelectedID is one-based, with 0 meaning nothing selected; both this case and an id
        ' past the array end exit before any control changes, so the previous display stays on
        ' screen.
        If ScanSelectedID = 0 Or ScanSelectedID - 1 > UBound(Ar_FTRScans) Then
            Exit Sub
        End If
        ' Column 1 indexes either Ar_CartoStars or Ar_CartoBodies, depending on the kind stored in
        ' column 3.
        Dim rowID As Integer = Ar_FTRScans(ScanSelectedID - 1, 1)
        Dim ThisBodyPic As Bitmap = Nothing
        Dim PicPath As String = ""
        If Ar_FTRScans(ScanSelectedID - 1, 3) = CL_Star Then
            ' A row index beyond the star array exits silently, leaving the panels as they were.
            If rowID > UBound(Ar_CartoStars) Then
                Exit Sub
            End If
            ' With no class, no value lookup runs, and the picture box is not touched in this
            ' branch.
            If Ar_CartoStars(rowID, 4) = "" Then '// Unknown class.
                TXT_ObjectDetails.Text = Ar_CartoStars(rowID, 2) & " " & CheckLang("CHARACTERISTICS")
                Value_StarClass.Text = CL_Unknown
            Else
                '// Star class.
                Dim StClass As String = ""
                ' The lookup is case-insensitive on column 2 and stops at the first match; column
                ' 4 of that entry becomes the displayed class, and the star's mass (column 5)
                ' feeds GetStarValue.
                For cc As Long = 1 To AzStarTypes
                    If UCase(Ar_CartoStars(rowID, 4)) = UCase(Ar_DBStarTypes(cc, 2)) Then
                        StClass = UCase(Ar_DBStarTypes(cc, 4))
                        Temp_Quote = GetStarValue(cc, Ar_CartoStars(rowID, 5), True)
                        Exit For
                    End If
                Next
                TXT_ObjectDetails.Text = Ar_CartoStars(rowID, 2) & " " & CheckLang("CHARACTERISTICS") & " [" & Format(Temp_Quote, "#,##0") & " CR.]"
                ' Column 1 of the star row indexes Ar_DBStars, whose column 2 names the folder;
                ' the file is the object name plus ".png".
                PicPath = CartoPicsPath & Ar_DBStars(Ar_CartoStars(rowID, 1), 2) & "\" & Ar_CartoStars(rowID, 2) & ".png"
                ' This strips every asterisk from the whole path, folder part included, before the
                ' existence check.
                PicPath = Replace(PicPath, "*", "")
                If File.Exists(PicPath) = False Then
                    ThisBodyPic = My.Resources.Icon_Star
                    TXT_ImageMissing.Visible = True
                Else
                    ' Backslashes become the platform separator only here, so File.Exists above
                    ' tested the unconverted path.
                    ThisBodyPic = Bitmap.FromFile((PicPath).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    TXT_ImageMissing.Visible = False
                End If
                ' The picture box receives a new Bitmap built from the loaded or fallback image
                ' rather than the image itself.
                PIC_Object.Image = New Bitmap(ThisBodyPic)
                PIC_Object.Visible = True

                ' // Displays the classification.
                If StClass = "" Then
                    ' A class longer than two characters is shown as-is; a short one gets the
                    ' subclass from column 24 when it is 0 or more. For example, "G" with 2 gives
                    ' "G2 - " & CL_Class, and with -1 gives "G - " & CL_Class.
                    If Len(Ar_CartoStars(rowID, 4)) > 2 Then
                        Value_StarClass.Text = Ar_CartoStars(rowID, 4)
                    ElseIf Ar_CartoStars(rowID, 24) > -1 Then
                        Value_StarClass.Text = Ar_CartoStars(rowID, 4) & Ar_CartoStars(rowID, 24) & " - " & CL_Class
                    Else
                        Value_StarClass.Text = Ar_CartoStars(rowID, 4) & " - " & CL_Class
                    End If
                Else
                    ' Same rule as above, applied to the class taken from the star type table.
                    If Len(StClass) > 2 Then
                        Value_StarClass.Text = StClass
                    ElseIf Ar_CartoStars(rowID, 24) > -1 Then
                        Value_StarClass.Text = StClass & Ar_CartoStars(rowID, 24) & " - " & CL_Class
                    Else
                        Value_StarClass.Text = StClass & " - " & CL_Class
                    End If
                End If
            End If
            '// Star mass.
            If Ar_CartoStars(rowID, 5) = 0 Then
                Value_StarMass.Text = CL_Unknown
            Else
                Value_StarMass.Text = Format(Ar_CartoStars(rowID, 5), "###,###,###,##0.000") & " " & CL_Sol
            End If
            '// Star radius.
            If Ar_CartoStars(rowID, 6) = 0 Then
                Value_StarRadius.Text = CL_Unknown
            Else
                ' Example: 696342000 / 696342000 = 1.0000 CL_Sol.
                Value_StarRadius.Text = Format(Ar_CartoStars(rowID, 6) / 696342000, "###,###,###,##0.0000") & " " & CL_Sol
            End If
            '// Display Magnatude.
            If Ar_CartoStars(rowID, 7) = 0 Then
                Value_StarMag.Text = CL_Unknown
            Else
                Value_StarMag.Text = Format(Ar_CartoStars(rowID, 7), "0.000") & " MAG"
            End If
            '//Orbit
            If Ar_CartoStars(rowID, 8) > 15695000 Then
                Value_StarOrbit.Text = Format(Math.Round((Ar_CartoStars(rowID, 8) / 365) / 3600 / 24, 2), "###,##0.000") & " " & CheckLang("YEARS") & ""
            ElseIf Ar_CartoStars(rowID, 8) = 0 Then
                Value_StarOrbit.Text = CL_No
            Else
                ' Example: 864,000 seconds / 86,400 = 10.00 days.
                Value_StarOrbit.Text = Format(Math.Round(Ar_CartoStars(rowID, 8) / 3600 / 24, 2), "###,##0.000") & " " & CL_Days & ""
            End If
            ' //Rotation
            If Ar_CartoStars(rowID, 9) = 0 Then
                Value_StarRotation.Text = CL_No
            Else
                Value_StarRotation.Text = Format(Math.Round(Ar_CartoStars(rowID, 9) / 3600 / 24, 2), "###,##0.000") & " " & CL_Days & ""
            End If
            '//Display Temp.
            If Ar_CartoStars(rowID, 15) = 0 Then
                Value_StarTemp.Text = CL_Unknown
            Else
                Value_StarTemp.Text = Format(Ar_CartoStars(rowID, 15), "###,###,##0") & "°K"
            End If
            '//Display Age.
            If Ar_CartoStars(rowID, 14) = 0 Then
                Value_StarAge.Text = CL_Unknown
            Else
                Value_StarAge.Text = Format(Ar_CartoStars(rowID, 14), "###,###,##0") & " " & CheckLang("MILLION YEARS")
            End If
            '// Display Ring or Belt Data
            If Ar_CartoStars(rowID, 10) = 0 Then
                TB_StarRingdata.Text = ""
            Else
                TB_StarRingdata.Text = Ar_CartoStars(rowID, 12)
            End If
            ' Distances above 100,000 are divided by 31,536,000 (3600 × 24 × 365) and labelled
            ' CL_ly. For example, 200,000 gives 0.01; smaller values are shown whole with CL_ls.
            If Ar_CartoStars(rowID, 3) > 100000 Then
                Value_StarDistanceLS.Text = Format(Ar_CartoStars(rowID, 3) / 3600 / 24 / 365, "###,###,###,##0.00") & " " & CL_ly & ""
            Else
                Value_StarDistanceLS.Text = Format(Ar_CartoStars(rowID, 3), "###,###,###,##0") & " " & CL_ls & ""
            End If
            ' Only one of the two data panels is visible at a time.
            Panel_StarData.Visible = True
            Panel_BodyData.Visible = False
        Else
            ' A row index beyond the body array exits silently, before any body control changes.
            If rowID > UBound(Ar_CartoBodies) Then
                Exit Sub
            End If
            '// Class
            If Ar_CartoBodies(rowID, 7) = "" Then
                Value_BodyClass.Text = CL_Unknown
                TXT_ObjectDetails.Text = Ar_CartoBodies(rowID, 3) & " " & CheckLang("CHARACTERISTICS")
            Else
                '//Get the Class ID in The Lang array.
                Dim PlanetClassID As String = ""
                ' The class is matched, ignoring case, against the language-table names, and the
                ' display name is taken from Ar_PlanetClass at the same index. A non-empty
                ' terraform field (column 6) sets PicOut for GetPlanetValue, with the body mass
                ' (column 11) passed along.
                For cc As Integer = 1 To AzPlanetClass
                    If UCase(Ar_CartoBodies(rowID, 7)) = UCase(Ar_LANG_PlanetClass(cc, 2)) Then
                        PlanetClassID = UCase(Ar_PlanetClass(cc, 2))
                        Dim PicOut As Boolean = False
                        If Ar_CartoBodies(rowID, 6) <> "" Then
                            PicOut = True
                        End If
                        Temp_Quote = GetPlanetValue(cc, Ar_CartoBodies(rowID, 11), PicOut, True, True)
                        Exit For
                    End If
                Next
                TXT_ObjectDetails.Text = Ar_CartoBodies(rowID, 3) & " " & CheckLang("CHARACTERISTICS") & " [" & Format(Temp_Quote, "#,##0") & " CR.]"
                ' An unmatched class falls back to the raw class text from column 7.
                If PlanetClassID = "" Then
                    Value_BodyClass.Text = Ar_CartoBodies(rowID, 7)
                Else
                    Value_BodyClass.Text = PlanetClassID
                End If
            End If
            '// Image
            PicPath = CartoPicsPath & Ar_DBStars(Ar_CartoBodies(rowID, 1), 2) & "\" & Ar_CartoBodies(rowID, 3) & ".png"
            PicPath = Replace(PicPath, "*", "")
            If File.Exists(PicPath) = False Then
                ' Bodies with no class get the asteroid belt picture from the application folder;
                ' others get the generic image PlanetType returns for the class text.
                If Ar_CartoBodies(rowID, 7) = "" Then
                    ThisBodyPic = Bitmap.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    ThisBodyPic = PlanetType(Ar_CartoBodies(rowID, 7))
                End If
                TXT_ImageMissing.Visible = True
            Else
                ThisBodyPic = Bitmap.FromFile((PicPath).Replace("\"c, IO.Path.DirectorySeparatorChar))
                TXT_ImageMissing.Visible = False
            End If
            PIC_Object.Image = New Bitmap(ThisBodyPic)
            PIC_Object.Visible = True

            ' Mass is labelled in Earth masses; zero means unknown.
            If Ar_CartoBodies(rowID, 11) = 0 Then
                Value_BodyMass.Text = CL_Unknown
            Else
                Value_BodyMass.Text = Format(Ar_CartoBodies(rowID, 11), "###,###,###,##0.000") & " " & CheckLang("EARTH MASSES")
            End If
            '//Display Size
            If Ar_CartoBodies(rowID, 12) = 0 Then
                Value_BodyRadius.Text = CL_Unknown
            Else
                Value_BodyRadius.Text = Format(Ar_CartoBodies(rowID, 12) / 1000, "###,###,###,##0") & " KM"
            End If
            '// Display Landing Ability
            If Ar_CartoBodies(rowID, 15) Then
                Value_BodyLandable.Text = CL_Yes
            Else
                Value_BodyLandable.Text = CL_No
            End If
            '//Orbit
            If Ar_CartoBodies(rowID, 16) = 0 Then
                Value_BodyOrbit.Text = CL_Unknown
            ElseIf Ar_CartoBodies(rowID, 16) > 15695000 Then
                Value_BodyOrbit.Text = Format(Math.Round((Ar_CartoBodies(rowID, 16) / 365) / 3600 / 24, 2), "###,##0.000") & " " & CheckLang("YEARS") & ""
            Else
                Value_BodyOrbit.Text = Format(Math.Round(Ar_CartoBodies(rowID, 16) / 3600 / 24, 2), "###,##0.000") & " " & CL_Days & ""
            End If
            '//Rotation
            If Ar_CartoBodies(rowID, 17) = 0 Then
                Value_BodyRotation.Text = CL_Unknown
            Else
                Value_BodyRotation.Text = Format(Math.Round(Ar_CartoBodies(rowID, 17) / 60 / 60 / 24, 2), "###,##0.000") & " " & CL_Days & ""
            End If
            '//Display Temp.
            If Ar_CartoBodies(rowID, 10) = 0 Then
                Value_BodyTemp.Text = CL_Unknown
            Else
                Value_BodyTemp.Text = Format(Ar_CartoBodies(rowID, 10), "###,###,##0") & "°K"
            End If
            '//Display Gravity.
            If Ar_CartoBodies(rowID, 13) = 0 Then
                Value_BodyGravity.Text = CL_Unknown
            Else
                Value_BodyGravity.Text = Format(Ar_CartoBodies(rowID, 13) / 9.80665, "#,###,##0.00") & " G"
            End If
            ' // Display Ring or Belt Data
            If Ar_CartoBodies(rowID, 18) = 0 Then
                TB_BodyRings.Text = ""
            Else
                TB_BodyRings.Text = Ar_CartoBodies(rowID, 20)
            End If
            '// Display Distance
            If Ar_CartoBodies(rowID, 4) > 100000 Then
                Value_BodyDistanceLS.Text = Format(Ar_CartoBodies(rowID, 4) / 3600 / 24 / 365, "###,###,###,##0.00") & " " & CL_ly & ""
            Else
                Value_BodyDistanceLS.Text = Format(Ar_CartoBodies(rowID, 4), "###,###,###,##0") & " " & CL_ls & ""
            End If

            '//TERRAFORM & ATMOS
            If Ar_CartoBodies(rowID, 6) = "" Then '//no Terraform data.
                Value_BodyTerraform.Text = CL_No
            Else
                Value_BodyTerraform.Text = Ar_CartoBodies(rowID, 6)
            End If


            If Ar_CartoBodies(rowID, 8) = "" Then
                TB_Atmos.Text = ""
            Else
                Dim BodyAtmo As String = ""
                For tt As Integer = 1 To AzAtmosphere
                    Dim CheckAtmoString As String = UCase(Replace(Replace(Replace(Replace((Ar_CartoBodies(rowID, 8)), " ATMOSPHERE", ""), " RICH", "-RICH"), "THICK ", ""), "THIN ", ""))
                    If CheckAtmoString = UCase(Ar_LANG_Atmosphere(tt, 2)) Then '//Checks the atmospheres names in the English DB.
                        If UCase(Ar_CartoBodies(rowID, 8)).ToString.Contains("THICK") Then
                            BodyAtmo = CheckLang("THICK") & " " '//Adds in thick if there is a THICK somewhere in the name.
                        End If
                        If UCase(Ar_CartoBodies(rowID, 8)).ToString.Contains("THIN") Then
                            BodyAtmo = CheckLang("THIN") & " " '//Adds in thin if there is a THIN somewhere in the name.
                        End If
                        BodyAtmo = BodyAtmo + UCase(Ar_Atmosphere(tt, 2)) '//Set this to the language version of the selected file.
                        Exit For
                    End If
                Next
                ' A DBNull in column 22 is replaced in the shared array itself, so later reads of
                ' this row see an empty string.
                If IsDBNull(Ar_CartoBodies(rowID, 22)) = True Then
                    Ar_CartoBodies(rowID, 22) = ""
                End If
                TB_Atmos.Text = Ar_CartoBodies(rowID, 22) '//Add in the visible breathable atmo.
            End If
            '//Display Pressure.
            If Ar_CartoBodies(rowID, 14) = 0 Then
                Value_BodyPressure.Text = CL_No
            Else
                Value_BodyPressure.Text = Format(Ar_CartoBodies(rowID, 14) / 101325, "###,##0.00") & " " & CheckLang("ATMOS")
            End If
            '//Display Tidal lock.
            If Ar_CartoBodies(rowID, 5) Then
                Value_BodyTidal.Text = CL_Yes
            Else
                Value_BodyTidal.Text = CL_No
            End If
            '//Volcanism
            If Ar_CartoBodies(rowID, 9) = "" Then
                Value_BodyVolcanism.Text = CL_No
            Else
                Dim BodyVulca As String = ""
                For ed As Integer = 1 To AzVolcanism
                    ' The text is uppercased first, then "MINOR ", "MAJOR " and " VOLCANISM" are
                    ' removed, so "MAJOR X VOLCANISM" is looked up as "X". A translated MAJOR
                    ' prefix overrides MINOR if both words appear, and with no match the raw text
                    ' is shown.
                    Dim CheckVulcaString As String = Replace(Replace(Replace(UCase(Ar_CartoBodies(rowID, 9)), "MINOR ", ""), "MAJOR ", ""), " VOLCANISM", "")
                    If CheckVulcaString = UCase(Ar_LANG_Volcanism(ed, 2)) Then '//Checks the volcanism names in the English DB.
                        If UCase(Ar_CartoBodies(rowID, 9)).ToString.Contains("MINOR") Then
                            BodyVulca = CheckLang("MINOR") & " " '//Adds in minor if there is a MINOR somewhere in the name.
                        End If
                        If UCase(Ar_CartoBodies(rowID, 9)).ToString.Contains("MAJOR") Then
                            BodyVulca = CheckLang("MAJOR") & " " '//Adds in major if there is a MAJOR somewhere in the name.
                        End If
                        BodyVulca = BodyVulca + UCase(Ar_Volcanism(ed, 2)) '//Set this to the language version of the selected file.
                        Exit For
                    End If
                Next
                If BodyVulca = "" Then
                    Value_BodyVolcanism.Text = Ar_CartoBodies(rowID, 9)
                Else
                    Value_BodyVolcanism.Text = BodyVulca
                End If
            End If
            '//Body Composition.
            Value_BodyComposition.Text = Ar_CartoBodies(rowID, 19)
            '//Remove all existing bars.
            Element0.Visible = False
            ' Bars Element1 to ElementAzElements are found by name anywhere in the form's control
            ' tree, and the first match of each is hidden, so no bars from the previous object
            ' remain.
            For i As Integer = 1 To AzElements
                Dim Controls() As Control = Me.Controls.Find("Element" & i, True)
                Controls(0).Visible = False
            Next
            '//Allocate the components and create the display.
            If Value_BodyComposition.Text <> "" Then
                ' Each line of the composition text becomes one entry passed to
                ' Create_MaterialBar; empty text draws no bars.
                Dim ArComp() As String = Strings.Split(Value_BodyComposition.Text, vbNewLine)
                Create_MaterialBar(ArComp)
            End If
            Panel_StarData.Visible = False
            Panel_BodyData.Visible = True
        End If
        ' Reached in both branches but never after an early exit, so the image button and the
        ' repaint happen only for a displayed object.
        BTN_ImageData.Visible = True
        Me.Refresh()
    End Sub
End Class
