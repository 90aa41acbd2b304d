' Shows and edits one crew member's record on the personal panel. Each field appears as a label,
' and one shared text box, TB_CrewRoster, is laid over a label to edit it in place. Clicking a
' crew picture loads that slot from Ar_Crew, or blanks every field for a slot past AzCrew. Clicks
' on the other fields cycle them through fixed value lists. Each change goes back into Ar_Crew and
' is saved with Save_Player_Data, but only when the selected slot is an existing member; for a new
' slot the changes stay in the labels.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays the shared edit box exactly over the given label, copying its top, left, width and
    ''' colours, so the label seems to become editable. Its position is also the only record of
    ''' which field is being edited, because TB_CrewRoster_KeyPress compares Top and Left with each
    ''' label.
    ''' </summary>
    Sub TB_SetPosition(ctrl As Control)

        TB_CrewRoster.BringToFront()
        TB_CrewRoster.Top = ctrl.Top
        TB_CrewRoster.Left = ctrl.Left
        TB_CrewRoster.Width = ctrl.Width
        TB_CrewRoster.Enabled = False

        ' The wage label holds formatted text, which is turned back into bare digits for editing.
        ' For example "1,500 CR." loses "." to give "1,500 CR", then "," to give "1500 CR", then "
        ' CR" to give "1500".
        If ctrl.Name = "TXT_CrewWageNote" Then
            TB_CrewRoster.Text = Replace(Replace(Replace(ctrl.Text, ".", ""), ",", ""), " CR", "")
        Else
            TB_CrewRoster.Text = ctrl.Text
        End If

        TB_CrewRoster.Enabled = True
        ' Uses the VELRELIN_Font_txt family in bold, at the label's size, so the edit box text
        ' lines up with the label it covers.
        TB_CrewRoster.Font = New Font(VELRELIN_Font_txt, ctrl.Font.Size, FontStyle.Bold)
        TB_CrewRoster.BackColor = ctrl.BackColor
        TB_CrewRoster.ForeColor = ctrl.ForeColor
        TB_CrewRoster.Visible = True
        ' With all the text selected, the first key typed replaces the old value.
        TB_CrewRoster.SelectAll()
        TB_CrewRoster.Focus()

    End Sub


    ''' <summary>
    ''' Filters keys while the wage is being edited. On Enter it writes the typed text back to
    ''' whichever label the box covers.
    ''' </summary>
    Private Sub TB_CrewRoster_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_CrewRoster.KeyPress

        Dim KeyAscii As Integer = Asc(e.KeyChar)

        ' The wage field is recognised by both coordinates. Only then are keys limited to digits
        ' (codes 48–57), Backspace (8) and Enter (13). Every other key is discarded through
        ' e.Handled.
        If TB_CrewRoster.Top = TXT_CrewWageNote.Top And TB_CrewRoster.Left = TXT_CrewWageNote.Left Then
            If (KeyAscii < 48 Or KeyAscii > 57) And (KeyAscii <> 8 And KeyAscii <> 13) Then
                e.Handled = True
            End If
        End If

        ' Enter commits the edit. Without Enter the box simply stays open.
        If KeyAscii = 13 Then

            TB_CrewRoster.Visible = False

            ' The name field is matched by Top alone. Faction and wage need both Top and Left to
            ' match. An empty entry leaves the label and the stored value unchanged, and so does a
            ' wage holding anything but digits, which a paste can bring past the key filter.
            If TB_CrewRoster.Top = TXT_CrewName.Top And TB_CrewRoster.Text <> "" Then
                TXT_CrewName.Text = TB_CrewRoster.Text
                ' A slot number above AzCrew is a free slot, not a stored member. For it, only the
                ' label is updated.
                If Crew_SelectedID <= AzCrew Then
                    Ar_Crew(Crew_SelectedID, 1) = TXT_CrewName.Text
                End If
            End If
            If TB_CrewRoster.Top = TXT_CrewFactionNote.Top And TB_CrewRoster.Left = TXT_CrewFactionNote.Left And TB_CrewRoster.Text <> "" Then
                TXT_CrewFactionNote.Text = TB_CrewRoster.Text
                If Crew_SelectedID <= AzCrew Then
                    Ar_Crew(Crew_SelectedID, 2) = TXT_CrewFactionNote.Text
                End If
            End If
            If TB_CrewRoster.Top = TXT_CrewWageNote.Top And TB_CrewRoster.Left = TXT_CrewWageNote.Left And TB_CrewRoster.Text <> "" And Not TB_CrewRoster.Text Like "*[!0-9]*" Then
                ' Typing "2500" gives "2,500 CR." under a culture that groups with commas.
                ' TB_SetPosition strips that text back to "2500" when the field is edited again.
                TXT_CrewWageNote.Text = Format(CDec(TB_CrewRoster.Text), "#,##0") & " CR."
                If Crew_SelectedID <= AzCrew Then
                    ' Column 6 holds the wage as a Decimal, not as the formatted text.
                    Ar_Crew(Crew_SelectedID, 6) = CDec(TB_CrewRoster.Text)
                End If
            End If
            ' One save covers whichever field was committed. It runs even when the text was empty
            ' and nothing changed.
            If Crew_SelectedID <= AzCrew Then
                Save_Player_Data()
            End If
            Check_CrewRosterBTN()
            ' Marking Enter as handled keeps it from reaching the box as a typed character.
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Shared by the six crew pictures. It selects a slot and fills every field label from it.
    ''' </summary>
    Private Sub PIC_Crew1_Click(sender As Object, e As EventArgs) Handles PIC_Crew1.Click, PIC_Crew2.Click, PIC_Crew3.Click, PIC_Crew4.Click, PIC_Crew5.Click, PIC_Crew6.Click

        Dim xPlusFile As Object
        ' The slot number is the last character of the clicked control's name, so PIC_Crew3 gives
        ' 3. This only works for single-digit names.
        Dim XYZ As Integer = Microsoft.VisualBasic.Right(CType(sender, Control).Name, 1)
        Dim Questionmark As Bitmap = Nothing

        Play_Click()
        Crew_SelectedID = XYZ

        ' A slot past AzCrew is empty. All fields are reset to the unknown state and the name
        ' placeholder is shown.
        If Crew_SelectedID > AzCrew Then
            Label_Blocker.Visible = False
            TXT_CrewName.Text = CL_EnterName
            If TXT_CrewName.Text <> CL_EnterName Then
                xPlusFile = AppPath & "\CREW\" & Replace(TB_CrewRoster.Text, " ", "") & ".png"
                If System.IO.File.Exists(xPlusFile) = True Then
                    ' The file image is copied into a new Bitmap inside the Using block. This lets
                    ' the file be released when the loaded image is disposed. Backslashes are
                    ' turned into the platform's directory separator.
                    Using PhotoFile As Image = Image.FromFile((xPlusFile).Replace("\"c, IO.Path.DirectorySeparatorChar))
                        Questionmark = New Bitmap(PhotoFile)
                    End Using
                    TXT_CrewPhotoNote.Text = ""
                Else
                    Questionmark = My.Resources.avatar
                    TXT_CrewPhotoNote.Text = CL_ImageDataMissing
                    TXT_CrewPhotoNote.ForeColor = System.Drawing.Color.Maroon
                End If
            Else
                Questionmark = My.Resources.avatar
                TXT_CrewPhotoNote.Text = CL_ImageDataMissing
                TXT_CrewPhotoNote.ForeColor = System.Drawing.Color.Maroon
            End If
            ' The picture box receives its own copy, so the source bitmap is not what it displays.
            PIC_CrewPhoto.Image = New Bitmap(Questionmark)
            ' The same Unknown_off bitmap serves as the source for the power, status and rank
            ' pictures. Each gets its own copy.
            Questionmark = My.Resources.Unknown_off
            PIC_CrewPower.Image = New Bitmap(Questionmark)
            TXT_CrewPowerNote.Text = CL_Unknown
            PIC_CrewStatus.Image = New Bitmap(Questionmark)
            TXT_CrewStatusNote.Text = CL_Unknown
            TXT_CrewStatusNote.ForeColor = System.Drawing.Color.White
            PIC_CrewRank.Image = New Bitmap(Questionmark)
            TXT_CrewRankNote.Text = CL_Unknown
            TXT_CrewFactionNote.Text = CL_Unknown
            TXT_CrewWageNote.Text = CL_Unknown
            TB_CrewRoster.Top = TXT_CrewName.Top
            TB_CrewRoster.Left = TXT_CrewName.Left
            ' A new member starts with the name editor already open on the name label.
            If TXT_CrewName.Text = CL_EnterName Then
                TB_SetPosition(TXT_CrewName)
            End If
        Else
            ' Ar_Crew columns used here: 1 name, 2 faction, 3 rank, 4 active flag, 6 wage, 7
            ' allegiance. The photo file name is the member's name with spaces removed, plus
            ' ".png".
            TXT_CrewName.Text = Ar_Crew(Crew_SelectedID, 1)
            xPlusFile = AppPath & "\CREW\" & Replace(Ar_Crew(Crew_SelectedID, 1), " ", "") & ".png"
            If System.IO.File.Exists(xPlusFile) = True Then
                Using PhotoFile As Image = Image.FromFile((xPlusFile).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Questionmark = New Bitmap(PhotoFile)
                End Using
                TXT_CrewPhotoNote.Text = ""
            Else
                Questionmark = My.Resources.avatar
                TXT_CrewPhotoNote.Text = CL_ImageDataMissing
                TXT_CrewPhotoNote.ForeColor = System.Drawing.Color.Maroon
            End If
            PIC_CrewPhoto.Image = New Bitmap(Questionmark)
            ' A missing allegiance is worked out from the faction once and kept in column 7. Later
            ' selections then reuse it instead of looking it up again.
            If Ar_Crew(Crew_SelectedID, 7) = "" And Ar_Crew(Crew_SelectedID, 2) <> "" Then
                Ar_Crew(Crew_SelectedID, 7) = FindFactionAllegiance(Ar_Crew(Crew_SelectedID, 2))
            End If
            If Ar_Crew(Crew_SelectedID, 7) = "" Then
                PIC_CrewPower.Image = My.Resources.Unknown_off
                TXT_CrewPowerNote.Text = CL_Unknown
            Else
                ' The allegiance is matched against the name in the current language's column, 2 +
                ' VELRELIN_LanguageID. If nothing matches, the picture keeps whatever image it showed
                ' before.
                For XYZ = 1 To AzAllegiance
                    If CStr(Ar_LANG_Allegiance(XYZ, 2 + VELRELIN_LanguageID)) = Ar_Crew(Crew_SelectedID, 7) Then
                        PIC_CrewPower.Image = GFX_AllegianceTypes(XYZ)
                        Exit For
                    End If
                Next
                TXT_CrewPowerNote.Text = Ar_Crew(Crew_SelectedID, 7)
            End If
            ' Column 4 is used directly as a Boolean; a true value shows the member as active.
            If Ar_Crew(Crew_SelectedID, 4) Then
                PIC_CrewStatus.Image = My.Resources.Crew_Active
                TXT_CrewStatusNote.Text = CL_Active
                TXT_CrewStatusNote.ForeColor = System.Drawing.Color.LimeGreen
            Else
                PIC_CrewStatus.Image = My.Resources.close
                TXT_CrewStatusNote.Text = CL_Inactive
                TXT_CrewStatusNote.ForeColor = System.Drawing.Color.Maroon
            End If
            ' Rank 0 means unknown. Values 1 to 9 each pick the matching rank picture, and the
            ' rank name comes from row "rank" of Ar_DBRanks, column 2.
            If Ar_Crew(Crew_SelectedID, 3) = 0 Then
                PIC_CrewRank.Image = My.Resources.Unknown_off
                TXT_CrewRankNote.Text = CL_Unknown
            Else
                If Ar_Crew(Crew_SelectedID, 3) = 1 Then
                    PIC_CrewRank.Image = My.Resources.rank_1_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 2 Then
                    PIC_CrewRank.Image = My.Resources.rank_2_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 3 Then
                    PIC_CrewRank.Image = My.Resources.rank_3_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 4 Then
                    PIC_CrewRank.Image = My.Resources.rank_4_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 5 Then
                    PIC_CrewRank.Image = My.Resources.rank_5_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 6 Then
                    PIC_CrewRank.Image = My.Resources.rank_6_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 7 Then
                    PIC_CrewRank.Image = My.Resources.rank_7_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 8 Then
                    PIC_CrewRank.Image = My.Resources.rank_8_combat
                End If
                If Ar_Crew(Crew_SelectedID, 3) = 9 Then
                    PIC_CrewRank.Image = My.Resources.rank_9_combat
                End If
                TXT_CrewRankNote.Text = Ar_DBRanks(Ar_Crew(Crew_SelectedID, 3), 2)
            End If
            If Ar_Crew(Crew_SelectedID, 2) = "" Then
                TXT_CrewFactionNote.Text = CL_Unknown
            Else
                TXT_CrewFactionNote.Text = Ar_Crew(Crew_SelectedID, 2)
            End If
            ' Column 6 is converted to Decimal and grouped with no decimals, matching the format
            ' written by TB_CrewRoster_KeyPress.
            TXT_CrewWageNote.Text = Format(CDec(Ar_Crew(Crew_SelectedID, 6)), "#,##0") & " CR."
            ' An existing member gets the remove image and tooltip on the hire/fire button. The
            ' tooltip text is built from two language lookups.
            BTN_CrewHireFire.Image = My.Resources.Crew_Fire
            ToolTip1.SetToolTip(BTN_CrewHireFire, CheckLang("REMOVE") & " " & CheckLang("CREW MEMBER"))
        End If

        ' Runs for both new and existing slots, after all labels are filled.
        Check_CrewRosterBTN()

    End Sub

    ''' <summary>
    ''' Opens the shared edit box over the name label.
    ''' </summary>
    Private Sub TXT_CrewName_Click(sender As Object, e As EventArgs) Handles TXT_CrewName.Click
        Play_Click()
        TB_SetPosition(TXT_CrewName)
    End Sub

    Private Sub PIC_CrewPhoto_Click(sender As Object, e As EventArgs) Handles TXT_CrewPhotoNote.Click, TXT_CrewPhoto.Click, PIC_CrewPhoto.Click

        ' Like the other field handlers, does nothing while the name still shows the placeholder.
        ' For a new slot the camera takes the typed name; for a stored member it takes the name
        ' from column 1.
        If TXT_CrewName.Text <> CL_EnterName Then
            Play_Click()
            If Crew_SelectedID > AzCrew Then
                CameraObject = TXT_CrewName.Text
            Else
                CameraObject = Ar_Crew(Crew_SelectedID, 1)
            End If
            ' Setting Opacity to 0 hides this form while the camera panel is open.
            ' CameraPanelUsedBy tells that panel the crew screen opened it.
            Me.Opacity = 0
            CameraPanelUsedBy = "Crew"
            Panel_Camera.Show()
        End If

    End Sub

    ''' <summary>
    ''' Cycles the allegiance. The order is Unknown, then entry 2 of Ar_DBAllegiance, then each
    ''' later entry, then back to Unknown. With AzAllegiance = 4 that gives Unknown → 2 → 3 → 4 →
    ''' Unknown.
    ''' </summary>
    Private Sub PIC_CrewPower_Click(sender As Object, e As EventArgs) Handles TXT_CrewPower.Click, PIC_CrewPower.Click, TXT_CrewPowerNote.Click

        Dim hh As Long

        If TXT_CrewName.Text <> CL_EnterName Then
            Play_Click()
            If TXT_CrewPowerNote.Text = CL_Unknown Then
                ' The cycle starts at entry 2, not 1. Entry 1 is only reached if it is already the
                ' label text, and then the next click moves to entry 2.
                TXT_CrewPowerNote.Text = Ar_DBAllegiance(2, 2)
                PIC_CrewPower.Image = ICO_AllegianceTypes(2)
                If Crew_SelectedID <= AzCrew Then
                    Ar_Crew(Crew_SelectedID, 7) = TXT_CrewPowerNote.Text
                End If
            Else
                ' Finds the current label text in the list and moves one step on. If the text
                ' matches no entry, nothing changes, but the save and refresh still run.
                For hh = 1 To AzAllegiance Step 1
                    If Ar_DBAllegiance(hh, 2) = TXT_CrewPowerNote.Text Then
                        ' The last entry wraps round to Unknown and clears column 7.
                        If hh = AzAllegiance Then
                            TXT_CrewPowerNote.Text = CL_Unknown
                            PIC_CrewPower.Image = My.Resources.Unknown_off
                            If Crew_SelectedID <= AzCrew Then
                                Ar_Crew(Crew_SelectedID, 7) = ""
                            End If
                        Else
                            TXT_CrewPowerNote.Text = Ar_DBAllegiance(hh + 1, 2)
                            PIC_CrewPower.Image = ICO_AllegianceTypes(hh + 1)
                            If Crew_SelectedID <= AzCrew Then
                                Ar_Crew(Crew_SelectedID, 7) = TXT_CrewPowerNote.Text
                            End If
                            Exit For
                        End If
                    End If
                Next
            End If
            If Crew_SelectedID <= AzCrew Then
                Save_Player_Data()
            End If
            Refresh()
        End If

    End Sub

    Private Sub PIC_CrewStatus_Click(sender As Object, e As EventArgs) Handles TXT_CrewStatus.Click, TXT_CrewStatusNote.Click, PIC_CrewStatus.Click

        If TXT_CrewName.Text <> CL_EnterName Then
            Play_Click()
            ' Status cycles Unknown → Inactive → Active → Inactive. Once it has left Unknown it
            ' only toggles between the two states, and column 4 follows the label.
            If TXT_CrewStatusNote.Text = CL_Unknown Then
                TXT_CrewStatusNote.Text = CL_Inactive
                TXT_CrewStatusNote.ForeColor = System.Drawing.Color.Maroon
                PIC_CrewStatus.Image = My.Resources.close
                If Crew_SelectedID <= AzCrew Then
                    Ar_Crew(Crew_SelectedID, 4) = False
                End If
            Else
                If TXT_CrewStatusNote.Text = CL_Inactive Then
                    TXT_CrewStatusNote.Text = CL_Active
                    TXT_CrewStatusNote.ForeColor = System.Drawing.Color.LimeGreen
                    PIC_CrewStatus.Image = My.Resources.Crew_Active
                    If Crew_SelectedID <= AzCrew Then
                        Ar_Crew(Crew_SelectedID, 4) = True
                    End If
                Else
                    TXT_CrewStatusNote.Text = CL_Inactive
                    TXT_CrewStatusNote.ForeColor = System.Drawing.Color.Maroon
                    PIC_CrewStatus.Image = My.Resources.close
                    If Crew_SelectedID <= AzCrew Then
                        Ar_Crew(Crew_SelectedID, 4) = False
                    End If
                End If
            End If
            If Crew_SelectedID <= AzCrew Then
                Save_Player_Data()
            End If
            Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Cycles the rank Unknown → 1 → … → 9 → Unknown. It finds the current rank by matching the
    ''' label text with the names in Ar_DBRanks, column 2.
    ''' </summary>
    Private Sub PIC_CrewRank_Click(sender As Object, e As EventArgs) Handles PIC_CrewRank.Click, TXT_CrewRank.Click, TXT_CrewRankNote.Click

        Dim xPlusFile As Bitmap
        Dim POI As Integer

        If TXT_CrewName.Text <> CL_EnterName Then
            Play_Click()
            If TXT_CrewRankNote.Text = CL_Unknown Then
                TXT_CrewRankNote.Text = Ar_DBRanks(1, 2)
                xPlusFile = My.Resources.rank_1_combat
                PIC_CrewRank.Image = New Bitmap(xPlusFile)
                If Crew_SelectedID <= AzCrew Then
                    Ar_Crew(Crew_SelectedID, 3) = 1
                End If
            Else
                ' If the label shows Ar_DBRanks(3, 2), POI is 3. The new rank is then 4, with the
                ' rank_4_combat picture, and column 3 is set to 4.
                For POI = 1 To 9 Step 1
                    If Ar_DBRanks(POI, 2) = TXT_CrewRankNote.Text Then
                        ' Rank 9 wraps to Unknown and stores 0 in column 3, the value the picture
                        ' handler reads as unknown.
                        If POI = 9 Then
                            TXT_CrewRankNote.Text = CL_Unknown
                            PIC_CrewRank.Image = My.Resources.Unknown_off
                            If Crew_SelectedID <= AzCrew Then
                                Ar_Crew(Crew_SelectedID, 3) = 0
                            End If
                        Else
                            TXT_CrewRankNote.Text = Ar_DBRanks(POI + 1, 2)
                            xPlusFile = Nothing
                            If POI = 1 Then
                                xPlusFile = My.Resources.rank_2_combat
                            End If
                            If POI = 2 Then
                                xPlusFile = My.Resources.rank_3_combat
                            End If
                            If POI = 3 Then
                                xPlusFile = My.Resources.rank_4_combat
                            End If
                            If POI = 4 Then
                                xPlusFile = My.Resources.rank_5_combat
                            End If
                            If POI = 5 Then
                                xPlusFile = My.Resources.rank_6_combat
                            End If
                            If POI = 6 Then
                                xPlusFile = My.Resources.rank_7_combat
                            End If
                            If POI = 7 Then
                                xPlusFile = My.Resources.rank_8_combat
                            End If
                            If POI = 8 Then
                                xPlusFile = My.Resources.rank_9_combat
                            End If
                            PIC_CrewRank.Image = New Bitmap(xPlusFile)
                            If Crew_SelectedID <= AzCrew Then
                                Ar_Crew(Crew_SelectedID, 3) = POI + 1
                            End If
                            Exit For
                        End If
                    End If
                Next POI
            End If
            If Crew_SelectedID <= AzCrew Then
                Save_Player_Data()
            End If
            Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Opens the shared edit box over the faction label. The faction is saved on Enter in
    ''' TB_CrewRoster_KeyPress.
    ''' </summary>
    Private Sub PIC_CrewFaction_Click(sender As Object, e As EventArgs) Handles PIC_CrewFaction.Click, TXT_CrewFaction.Click, TXT_CrewFactionNote.Click

        If TXT_CrewName.Text <> CL_EnterName Then
            Play_Click()
            TB_SetPosition(TXT_CrewFactionNote)
        End If

    End Sub

End Class
