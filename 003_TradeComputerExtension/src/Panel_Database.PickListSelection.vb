' Takes the item just picked in the shared drop-down LB_Data and writes it into whichever field of
' the open database form is waiting for it. It then updates that field's icon. Unless ManualEdit
' is set, it also either refills LB_Data and hands it to the next field, or moves typing on to a
' text field with TB_SetPosition. The flags Selected_StarSystems, Selected_TradeMarkets,
' Selected_Locations and Selected_Commodities choose the section. Selected_NewEntry and
' Selected_ModifyEntry decide whether field values are filled or, when Selected_NewEntry is False,
' a record is found by its listed name and loaded through the matching FRM_*_Update routine. After
' each fill pass that form's CheckSave routine runs, and the whole form is repainted at the end;
' record IDs such as Star_MainID and Market_MainID and the in-memory Ar_DB* and Ar_LANG_* tables
' are the shared state.
Imports System.Data.SQLite
Imports System.IO

Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a pick from the shared drop-down LB_Data. The field being edited is recognised only
    ''' by its BackColor equalling VELRELIN_Color. Once filled, it is set to VELRELIN_Color_Dark, so a pick
    ''' fills a field once. The four sections are separate Ifs, not ElseIf, so each flag is tested
    ''' on its own.
    ''' </summary>
    Private Sub LB_Data_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Data.SelectedIndexChanged

        ' Selection machen und ListBox ausblenden
        LB_Data.Visible = False

        ' The click sound plays on every pick, before any field is matched, so it also plays when
        ' no field in the open section carries VELRELIN_Color.
        MD_SoundFX.Play_Click()


        ' Within each form the blocks are ordered so that a field handed the next choices by
        ' LB_SetPosition is tested above the block that hands them on. For example, Gov offers
        ' Economy, and Economy is tested earlier. Should the handed-on field now carry VELRELIN_Color,
        ' it is not reached again in this pass with the new list's text. Keep this order when
        ' adding or moving blocks.
        If Selected_StarSystems Then

            ' Neueintrags-Formular

            If Selected_NewEntry Or Selected_ModifyEntry Then

                ' --------------------------------------------
                ' Einsetzen von Text in das aktive Feld
                ' --------------------------------------------

                ' SystemSecurity

                If Value_SystemSecurity.BackColor = VELRELIN_Color Then

                    ' Each block copies LB_Data.Text before that block calls Items.Clear, because
                    ' once the list is cleared no item is selected and the picked value is no
                    ' longer available.
                    Value_SystemSecurity.Text = LB_Data.Text
                    Value_SystemSecurity.ForeColor = Color.White
                    Value_SystemSecurity.BackColor = VELRELIN_Color_Dark

                    ' Security_Low is the default and the four Ifs below override it. CL_Low, or
                    ' any text not equal to CL_Unknown, CL_Med, CL_High or CL_Anarchy, therefore
                    ' shows the low-security icon. The tests are exact string comparisons, so case
                    ' and spacing must match the CL_ constants.
                    Dim BMP As System.Drawing.Bitmap = My.Resources.Security_Low

                    If Value_SystemSecurity.Text = CL_Unknown Then
                        BMP = My.Resources.Security_Unknown
                    End If

                    If Value_SystemSecurity.Text = CL_Med Then
                        BMP = My.Resources.Security_Med
                    End If

                    If Value_SystemSecurity.Text = CL_High Then
                        BMP = My.Resources.Security_High
                    End If

                    If Value_SystemSecurity.Text = CL_Anarchy Then
                        BMP = My.Resources.Security_Anarchy
                    End If

                    ' New Bitmap(BMP) gives the picture box its own copy of the chosen resource
                    ' image; every icon set in this handler goes through the same copy step.
                    PIC_SystemSecurity.Image = New Bitmap(BMP)

                End If

                ' SystemEconomy

                If Value_SystemEconomy.BackColor = VELRELIN_Color Then

                    Value_SystemEconomy.Text = LB_Data.Text
                    Value_SystemEconomy.ForeColor = Color.White
                    Value_SystemEconomy.BackColor = VELRELIN_Color_Dark

                    Dim BMP As System.Drawing.Bitmap = My.Resources.ICO_Minus_off

                    ' The icon is picked by row index, so rows 1 to 13 of Ar_LANG_Economy must
                    ' stay in the order of these resources. Row 0, or no match, keeps
                    ' ICO_Minus_off. The name is read from column 2 + VELRELIN_LanguageID, so language
                    ' 1 reads column 3.
                    For i As Long = 0 To AzEconomy - 1
                        If Ar_LANG_Economy(i, 2 + VELRELIN_LanguageID) = Value_SystemEconomy.Text Then
                            If i = 1 Then BMP = My.Resources.Eco_Agriculture
                            If i = 2 Then BMP = My.Resources.Eco_Extraction
                            If i = 3 Then BMP = My.Resources.Eco_HighTech
                            If i = 4 Then BMP = My.Resources.Eco_Industry
                            If i = 5 Then BMP = My.Resources.Eco_Military
                            If i = 6 Then BMP = My.Resources.Eco_Refinery
                            If i = 7 Then BMP = My.Resources.Eco_Service
                            If i = 8 Then BMP = My.Resources.Eco_Terraforming
                            If i = 9 Then BMP = My.Resources.Eco_Tourism
                            If i = 10 Then BMP = My.Resources.Eco_Colony
                            If i = 11 Then BMP = My.Resources.Eco_Rescue
                            ' In a single-line If, the statement after the colon belongs to the
                            ' same Then, so both the LightSteelBlue background and the repair icon
                            ' apply only to row 12.
                            If i = 12 Then PIC_SystemEconomy.BackColor = Color.LightSteelBlue : BMP = My.Resources.Service_Repair
                            If i = 13 Then BMP = My.Resources.Eco_Damaged
                            ' Exit For stops at the first row whose localised name equals the
                            ' text, so if two rows share a name, the lower index decides the icon.
                            Exit For
                        End If
                    Next i

                    PIC_SystemEconomy.Image = New Bitmap(BMP)

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        ' Only with ManualEdit False does a pick chain on. Here the list is
                        ' rebuilt with the five security levels, CL_Unknown first, and handed to
                        ' Value_SystemSecurity, whose block is tested first in this section.
                        LB_Data.Items.Clear()
                        LB_Data.Items.Add(CL_Unknown)

                        LB_Data.Items.Add(CL_Anarchy)
                        LB_Data.Items.Add(CL_Low)
                        LB_Data.Items.Add(CL_Med)
                        LB_Data.Items.Add(CL_High)

                        Call LB_SetPosition(Value_SystemSecurity)

                    End If

                End If


                ' SystemGov

                If Value_SystemGov.BackColor = VELRELIN_Color Then

                    Value_SystemGov.Text = LB_Data.Text
                    Value_SystemGov.ForeColor = Color.White
                    Value_SystemGov.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        ' Economy choices come from column 2 of Ar_DBEconomy, rows 0 to AzEconomy
                        ' - 1, the same row range the Economy block scans. On the next pick the
                        ' icon is found only if that text also equals the Ar_LANG_Economy entry
                        ' for the current language.
                        LB_Data.Items.Clear()

                        For i2 As Long = 0 To AzEconomy - 1
                            LB_Data.Items.Add(Ar_DBEconomy(i2, 2))
                        Next i2

                        Call LB_SetPosition(Value_SystemEconomy)

                    End If

                End If

                ' SystemState

                If Value_SystemState.BackColor = VELRELIN_Color Then

                    Value_SystemState.Text = LB_Data.Text
                    Value_SystemState.ForeColor = Color.White
                    Value_SystemState.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        LB_Data.Items.Clear()

                        ' The state pick offers the government list next: fourteen entries,
                        ' starting with CL_None and CL_Anarchy. The market form's state pick
                        ' builds the identical list.
                        LB_Data.Items.Add(CL_None)
                        LB_Data.Items.Add(CL_Anarchy)
                        LB_Data.Items.Add(CL_GOV_Colony)
                        LB_Data.Items.Add(CL_GOV_Communism)
                        LB_Data.Items.Add(CL_GOV_Confederacy)
                        LB_Data.Items.Add(CL_GOV_Cooperation)
                        LB_Data.Items.Add(CL_GOV_Corporate)
                        LB_Data.Items.Add(CL_GOV_Democracy)
                        LB_Data.Items.Add(CL_GOV_DetentionCenter)
                        LB_Data.Items.Add(CL_GOV_Dictatorship)
                        LB_Data.Items.Add(CL_GOV_Feudal)
                        LB_Data.Items.Add(CL_GOV_Imperial)
                        LB_Data.Items.Add(CL_GOV_PrisonColony)
                        LB_Data.Items.Add(CL_GOV_Theocracy)

                        ' Gov gets the list, Gov hands on Economy, and Economy hands on Security.
                        ' Starting at State therefore walks four drop-down fields in a row.
                        Call LB_SetPosition(Value_SystemGov)

                    End If

                End If

                ' SystemAllegiance

                If Value_SystemAllegiance.BackColor = VELRELIN_Color Then

                    Value_SystemAllegiance.Text = LB_Data.Text
                    Value_SystemAllegiance.ForeColor = Color.White
                    Value_SystemAllegiance.BackColor = VELRELIN_Color_Dark

                    ' Index 0 of GFX_AllegianceTypes is the fallback image. Rows 1 to AzAllegiance
                    ' map one to one onto image indexes, so the image array needs at least
                    ' AzAllegiance + 1 entries. Text that matches no row keeps image 0.
                    PIC_SystemAllegiance.Image = GFX_AllegianceTypes(0)

                    ' The search starts at row 1, so row 0 of Ar_LANG_Allegiance is never compared
                    ' here.
                    For i As Long = 1 To AzAllegiance
                        If Ar_LANG_Allegiance(i, 2 + VELRELIN_LanguageID) = Value_SystemAllegiance.Text Then
                            PIC_SystemAllegiance.Image = GFX_AllegianceTypes(i)
                            Exit For
                        End If
                    Next i

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        ' Allegiance ends this drop-down chain: the next field,
                        ' Value_SystemFaction, is opened for typing through TB_SetPosition instead
                        ' of LB_SetPosition.
                        Call TB_SetPosition(Value_SystemFaction)

                    End If

                End If

                ' Power

                If Value_Power.BackColor = VELRELIN_Color Then

                    Value_Power.Text = LB_Data.Text
                    Value_Power.ForeColor = Color.White
                    Value_Power.BackColor = VELRELIN_Color_Dark

                    Dim BMP As System.Drawing.Bitmap = My.Resources.ICO_Minus_off

                    For i = 1 To AzPowers
                        ' Unlike the economy lookup, powers are matched against UCase of Ar_Powers
                        ' column 2, so the picked text must be the upper-case form: a column value
                        ' of "Abc" matches only "ABC". Rows 1 to 11 map to fixed resource icons,
                        ' and a higher row or no match keeps ICO_Minus_off.
                        If UCase(Ar_Powers(i, 2)) = Value_Power.Text Then
                            If i = 1 Then BMP = My.Resources.Power_Arissa_Lavigny_Duval
                            If i = 2 Then BMP = My.Resources.Power_Aisling_Duval
                            If i = 3 Then BMP = My.Resources.Power_Archon_Delaine
                            If i = 4 Then BMP = My.Resources.Power_Denton_Patreus
                            If i = 5 Then BMP = My.Resources.Power_Edmund_Mahon
                            If i = 6 Then BMP = My.Resources.Power_Felicia_Winters
                            If i = 7 Then BMP = My.Resources.Power_Li_Yong_Rui
                            If i = 8 Then BMP = My.Resources.Power_Pranav_Antal
                            If i = 9 Then BMP = My.Resources.Power_Zachary_Hudson
                            If i = 10 Then BMP = My.Resources.Power_Zemina_Torval
                            If i = 11 Then BMP = My.Resources.Power_Yuri_Grom
                            Exit For
                        End If
                    Next

                    PIC_Power.Image = New Bitmap(BMP)

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        LB_Data.Items.Clear()

                        ' CL_None heads the allegiance list and allegiance rows follow from row 1,
                        ' so list position k (k ≥ 1) shows Ar_DBAllegiance(k, 2).
                        LB_Data.Items.Add(CL_None)

                        For i2 As Long = 1 To AzAllegiance
                            LB_Data.Items.Add(Ar_DBAllegiance(i2, 2))
                        Next i2

                        Call LB_SetPosition(Value_SystemAllegiance)

                    End If

                End If

                ' StarClass

                If Value_StarClass.BackColor = VELRELIN_Color Then

                    Value_StarClass.Text = LB_Data.Text
                    Value_StarClass.ForeColor = Color.White
                    Value_StarClass.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then
                        ' Star class hands on to Value_Population as a typed field, closing the
                        ' cartography, star class, population chain.
                        Call TB_SetPosition(Value_Population)
                    End If

                End If

                ' Cartography

                If Value_Cartography.BackColor = VELRELIN_Color Then

                    Value_Cartography.Text = LB_Data.Text
                    Value_Cartography.ForeColor = Color.White
                    Value_Cartography.BackColor = VELRELIN_Color_Dark

                    If ManualEdit = False Then

                        LB_Data.Items.Clear()

                        ' Star classes are listed from column 4 of Ar_DBStarTypes, rows 1 to
                        ' AzStarTypes; row 0 is not offered.
                        For f As Long = 1 To AzStarTypes
                            LB_Data.Items.Add(Ar_DBStarTypes(f, 4))
                        Next f

                        Call LB_SetPosition(Value_StarClass)

                    End If

                End If


                ' Abschließen und Save-Button prüfen
                Call FRM_StarSystem_CheckSave()

            End If

            ' This block runs whenever Selected_NewEntry is False, including modify mode. In
            ' modify mode one pick can pass through both the fill blocks above and this lookup,
            ' and the fill blocks contain no Value_StarSystem case.
            If Selected_NewEntry = False Then

                If Value_StarSystem.BackColor = VELRELIN_Color Then

                    ' TB_Data is hidden as well, so neither input overlay stays over the form
                    ' after a system is picked by name.
                    TB_Data.Visible = False

                    ' ----------------------------------
                    ' Name übernehmen
                    ' ----------------------------------

                    Value_StarSystem.Text = LB_Data.Text
                    Value_StarSystem.ForeColor = Color.White
                    Value_StarSystem.BackColor = VELRELIN_Color_Dark

                    ' The picked name is resolved to an ID with Stars_FindID and kept in
                    ' Star_MainID, which FRM_StarSystem_Update then loads into the form.
                    Star_MainID = Stars_FindID(LB_Data.Text, 0)
                    Call FRM_StarSystem_Update(Star_MainID)
                    TB_Data.Focus()

                End If

            End If

        End If

        ' ###############################################################
        '  MARKTPLATZ
        ' ###############################################################

        If Selected_TradeMarkets Then

            ' Neueintrags-Formular

            If Selected_NewEntry Or Selected_ModifyEntry Then

                ' --------------------------------------------
                ' Einsetzen von Text in das aktive Feld
                ' --------------------------------------------

                ' MarketGov

                If Value_MarketGov.BackColor = VELRELIN_Color Then

                    Value_MarketGov.Text = LB_Data.Text
                    Value_MarketGov.ForeColor = Color.White
                    Value_MarketGov.BackColor = VELRELIN_Color_Dark


                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False And HasPlanet Then

                        ' The gov pick moves on to Value_MarketPlanet only when HasPlanet is True;
                        ' otherwise no next field is opened. VB's And evaluates both operands, but
                        ' neither has side effects here.
                        Call TB_SetPosition(Value_MarketPlanet)

                    End If

                End If


                ' MarketState
                ' -------------------------------------

                If Value_MarketState.BackColor = VELRELIN_Color Then

                    Value_MarketState.Text = LB_Data.Text
                    Value_MarketState.ForeColor = Color.White
                    Value_MarketState.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        ' State offers the government list and hands it to Value_MarketGov, whose
                        ' block is tested earlier in this section.
                        LB_Data.Items.Clear()

                        LB_Data.Items.Add(CL_None)
                        LB_Data.Items.Add(CL_Anarchy)
                        LB_Data.Items.Add(CL_GOV_Colony)
                        LB_Data.Items.Add(CL_GOV_Communism)
                        LB_Data.Items.Add(CL_GOV_Confederacy)
                        LB_Data.Items.Add(CL_GOV_Cooperation)
                        LB_Data.Items.Add(CL_GOV_Corporate)
                        LB_Data.Items.Add(CL_GOV_Democracy)
                        LB_Data.Items.Add(CL_GOV_DetentionCenter)
                        LB_Data.Items.Add(CL_GOV_Dictatorship)
                        LB_Data.Items.Add(CL_GOV_Feudal)
                        LB_Data.Items.Add(CL_GOV_Imperial)
                        LB_Data.Items.Add(CL_GOV_PrisonColony)
                        LB_Data.Items.Add(CL_GOV_Theocracy)

                        Call LB_SetPosition(Value_MarketGov)

                    End If

                End If

                'MarketAllegiance
                ' -------------------------------------

                If Value_MarketAllegiance.BackColor = VELRELIN_Color Then

                    Value_MarketAllegiance.Text = LB_Data.Text
                    Value_MarketAllegiance.ForeColor = Color.White
                    Value_MarketAllegiance.BackColor = VELRELIN_Color_Dark

                    ' Same fallback rule as the system allegiance: image 0 unless a row from 1 to
                    ' AzAllegiance matches the localised name.
                    PIC_MarketAllegiance.Image = GFX_AllegianceTypes(0)

                    For i As Long = 1 To AzAllegiance
                        If Ar_LANG_Allegiance(i, 2 + VELRELIN_LanguageID) = Value_MarketAllegiance.Text Then
                            PIC_MarketAllegiance.Image = GFX_AllegianceTypes(i)
                            Exit For
                        End If
                    Next i

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        ' Market allegiance ends the chain by opening the faction field for
                        ' typing.
                        Call TB_SetPosition(Value_MarketFaction)

                    End If


                End If

                'MarketRare
                ' -------------------------------------

                If Value_MarketRare.BackColor = VELRELIN_Color Then

                    Value_MarketRare.Text = LB_Data.Text
                    Value_MarketRare.ForeColor = Color.White
                    Value_MarketRare.BackColor = VELRELIN_Color_Dark

                    ' CL_None shows the minus icon. Any other text is looked up among the rares by
                    ' upper-case name, and text with no matching rare leaves PIC_MarketRare
                    ' unchanged.
                    If LB_Data.Text <> CL_None Then

                        For q As Integer = 1 To AzRares

                            If UCase(Ar_DBRares(q, 2)) = LB_Data.Text Then

                                ' Column 3 of the rare's row names the category image: a value of
                                ' 5 gives AppPath\GFX\Categories\Cat5.jpg. A missing file falls
                                ' back to the Unknown resource.
                                If File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBRares(q, 3) & ".jpg") = True Then
                                    ' The backslashes in the path are replaced with the platform's
                                    ' directory separator, and the loaded image is copied into a
                                    ' new Bitmap before it is shown.
                                    Dim GFX As System.Drawing.Bitmap = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBRares(q, 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                    PIC_MarketRare.Image = New Bitmap(GFX)
                                Else
                                    PIC_MarketRare.Image = My.Resources.Unknown
                                End If

                                Exit For

                            End If

                        Next q

                    Else

                        PIC_MarketRare.Image = My.Resources.ICO_Minus_off

                    End If

                End If

                ' MarketSEco
                ' -------------------------------------

                If Value_MarketSEco.BackColor = VELRELIN_Color Then

                    Value_MarketSEco.Text = LB_Data.Text
                    Value_MarketSEco.ForeColor = Color.White
                    Value_MarketSEco.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        ' The secondary economy hands on to market allegiance, using the same
                        ' CL_None-first list that the system form's power pick builds.
                        LB_Data.Items.Clear()

                        LB_Data.Items.Add(CL_None)

                        For i2 As Long = 1 To AzAllegiance
                            LB_Data.Items.Add(Ar_DBAllegiance(i2, 2))
                        Next i2

                        Call LB_SetPosition(Value_MarketAllegiance)

                    End If

                End If

                ' MarketPEco
                ' -------------------------------------

                If Value_MarketPEco.BackColor = VELRELIN_Color Then

                    Value_MarketPEco.Text = LB_Data.Text
                    Value_MarketPEco.ForeColor = Color.White
                    Value_MarketPEco.BackColor = VELRELIN_Color_Dark

                    ' Same row-to-icon mapping as the system economy block, but drawn into
                    ' PIC_MarketEconomy, so rows 1 to 13 of Ar_LANG_Economy must keep their order
                    ' here too.
                    Dim BMP As System.Drawing.Bitmap = My.Resources.ICO_Minus_off

                    For i As Long = 0 To AzEconomy - 1
                        If Ar_LANG_Economy(i, 2 + VELRELIN_LanguageID) = Value_MarketPEco.Text Then
                            If i = 1 Then BMP = My.Resources.Eco_Agriculture
                            If i = 2 Then BMP = My.Resources.Eco_Extraction
                            If i = 3 Then BMP = My.Resources.Eco_HighTech
                            If i = 4 Then BMP = My.Resources.Eco_Industry
                            If i = 5 Then BMP = My.Resources.Eco_Military
                            If i = 6 Then BMP = My.Resources.Eco_Refinery
                            If i = 7 Then BMP = My.Resources.Eco_Service
                            If i = 8 Then BMP = My.Resources.Eco_Terraforming
                            If i = 9 Then BMP = My.Resources.Eco_Tourism
                            If i = 10 Then BMP = My.Resources.Eco_Colony
                            If i = 11 Then BMP = My.Resources.Eco_Rescue
                            If i = 12 Then PIC_MarketEconomy.BackColor = Color.LightSteelBlue : BMP = My.Resources.Service_Repair
                            If i = 13 Then BMP = My.Resources.Eco_Damaged
                            Exit For
                        End If
                    Next i

                    PIC_MarketEconomy.Image = New Bitmap(BMP)

                    ' Allwedn weitere Werte auffüllen

                    If LB_Data.Text <> CL_None Then

                        If ManualEdit = False Then

                            ' A real primary economy leads to a secondary-economy pick from the
                            ' full economy list, rows 0 to AzEconomy - 1.
                            LB_Data.Items.Clear()

                            For i2 As Long = 0 To AzEconomy - 1
                                LB_Data.Items.Add(Ar_DBEconomy(i2, 2))
                            Next i2

                            Call LB_SetPosition(Value_MarketSEco)

                        End If

                    Else

                        ' With no primary economy, the secondary one is forced to CL_None and its
                        ' pick is skipped: the chain jumps straight to allegiance. Picking CL_None
                        ' as primary therefore shows CL_None in both economy fields.
                        Value_MarketSEco.Text = (CL_None)

                        If ManualEdit = False Then

                            LB_Data.Items.Clear()

                            LB_Data.Items.Add(CL_None)

                            For i2 As Long = 1 To AzAllegiance
                                LB_Data.Items.Add(Ar_DBAllegiance(i2, 2))
                            Next i2

                            Call LB_SetPosition(Value_MarketAllegiance)

                        End If

                    End If

                End If


                ' MarketSystem
                ' -------------------------------------

                If Value_MarketSystem.BackColor = VELRELIN_Color Then

                    ' The overlay text box is hidden because the system came from the list; the
                    ' sector ID is opened for typing next.
                    TB_Data.Visible = False

                    Value_MarketSystem.Text = LB_Data.Text
                    Value_MarketSystem.ForeColor = Color.White
                    Value_MarketSystem.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        Call TB_SetPosition(Value_MarketSectorID)

                    End If

                End If

                ' Abschließen und Save-Button prüfen
                Call FRM_TradeMarket_CheckSave()

            End If

            If Selected_NewEntry = False Then

                If Value_MarketName.BackColor = VELRELIN_Color Then

                    TB_Data.Visible = False

                    ' ----------------------------------
                    ' Name übernehmen
                    ' ----------------------------------

                    For i As Long = 1 To AzDBRegMarkets
                        ' Market list items are built as column 2, " : ", then column 4, so a row
                        ' holding "Alpha" and "Beta" matches only the text "Alpha : Beta". Column
                        ' 1 gives the ID, and if no row matches, Market_MainID keeps its previous
                        ' value.
                        If LB_Data.Text = Ar_DBRegMarkets(i, 2) & " : " & Ar_DBRegMarkets(i, 4) Then
                            Market_MainID = Ar_DBRegMarkets(i, 1)
                            Exit For
                        End If
                    Next i

                    ' Only the column 2 part is shown, read from the row whose index equals
                    ' Market_MainID.
                    Value_MarketName.Text = Ar_DBRegMarkets(Market_MainID, 2)
                    Value_MarketName.ForeColor = Color.White
                    Value_MarketName.BackColor = VELRELIN_Color_Dark

                    Call FRM_TradeMarket_Update(Market_MainID)
                    TB_Data.Focus()

                End If

            End If

        End If

        ' ###############################################################
        '  Locations
        ' ###############################################################

        If Selected_Locations Then

            ' Neueintrags-Formular

            If Selected_NewEntry Or Selected_ModifyEntry Then

                ' --------------------------------------------
                ' Einsetzen von Text in das aktive Feld
                ' --------------------------------------------

                ' LocationType

                If Value_LocationType.BackColor = VELRELIN_Color Then

                    Value_LocationType.Text = LB_Data.Text

                    ' LocationTypes and ICO_Locations are parallel arrays: the icon at the index
                    ' of the matching type name is shown. Text with no match leaves
                    ' PIC_LocationType as it was.
                    For i As Integer = 0 To UBound(LocationTypes)
                        If LB_Data.Text = LocationTypes(i) Then
                            PIC_LocationType.Image = New Bitmap(ICO_Locations(i))
                            Exit For
                        End If
                    Next i

                    ' Allwedn weitere Werte auffüllen

                    Value_LocationType.ForeColor = Color.White
                    Value_LocationType.BackColor = VELRELIN_Color_Dark

                    If ManualEdit = False Then
                        Call TB_SetPosition(Value_LocationDistance)
                    End If

                End If

                ' Location Sector
                ' ----------------------------------

                If Value_LocationSystem.BackColor = VELRELIN_Color Then

                    ' Same pattern as the market system pick: the overlay text box is hidden and
                    ' the sector ID is opened for typing next.
                    TB_Data.Visible = False

                    Value_LocationSystem.Text = LB_Data.Text
                    Value_LocationSystem.ForeColor = Color.White
                    Value_LocationSystem.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then
                        Call TB_SetPosition(Value_LocationSectorID)
                    End If

                End If

                ' Abschließen und Save-Button prüfen
                Call FRM_Location_CheckSave()

            End If


            ' Selection machen + Update
            ' ---------------------------------
            If Selected_NewEntry = False Then

                ' Namen finden und übernehmen

                If Value_LocationName.BackColor = VELRELIN_Color Then

                    TB_Data.Visible = False

                    For i As Long = 1 To AzStore
                        ' Location entries are listed as column 8, " : ", then column 6 of
                        ' Ar_DBStore, and column 1 holds the ID. No match keeps the previous
                        ' Location_MainID.
                        If LB_Data.Text = Ar_DBStore(i, 8) & " : " & Ar_DBStore(i, 6) Then
                            Location_MainID = Ar_DBStore(i, 1)
                            Exit For
                        End If
                    Next i

                    ' The displayed name is column 8 of the row at index Location_MainID.
                    Value_LocationName.Text = Ar_DBStore(Location_MainID, 8) ' DB Bestand
                    Value_LocationName.ForeColor = Color.White
                    Value_LocationName.BackColor = VELRELIN_Color_Dark

                    ' Allwedn weitere Werte auffüllen

                    Call FRM_Location_Update(Location_MainID)
                    TB_Data.Focus()

                End If

            End If

        End If

        ' ###############################################################
        '  Commodities
        ' ###############################################################

        If Selected_Commodities Then

            ' Neueintrags-Formular

            If Selected_NewEntry Or Selected_ModifyEntry Then

                ' --------------------------------------------
                ' Einsetzen von Text in das aktive Feld
                ' --------------------------------------------

                ' Kategorie

                If Value_CommodityCategory.BackColor = VELRELIN_Color Then

                    Value_CommodityCategory.Text = LB_Data.Text
                    Value_CommodityCategory.ForeColor = Color.White
                    Value_CommodityCategory.BackColor = VELRELIN_Color_Dark

                    Dim BMP As System.Drawing.Bitmap = My.Resources.Unknown

                    ' Only category rows 1 to 15 are searched. Column 1 of the matching row builds
                    ' the file name, so category 3 loads Cat3.jpg. A missing file, or no matching
                    ' row, leaves the Unknown image.
                    For z As Integer = 1 To 15
                        If Ar_DBCategory(z, 2) = Value_CommodityCategory.Text Then
                            If File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBCategory(z, 1) & ".jpg") = True Then
                                ' The True argument makes Bitmap.FromFile apply any
                                ' colour-management data embedded in the file.
                                BMP = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBCategory(z, 1) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar), True)
                            End If
                            Exit For
                        End If
                    Next

                    PIC_CommodityCategory.Image = New Bitmap(BMP)

                    ' Allwedn weitere Werte auffüllen

                    If ManualEdit = False Then

                        ' The category pick hands on to the typed average-price field.
                        Call TB_SetPosition(Value_CommodityAverage)

                    End If

                End If

                ' Abschließen und Save-Button prüfen
                Call FRM_Commodity_CheckSave()

            End If

            If Selected_NewEntry = False Then

                If Value_CommodityName.BackColor = VELRELIN_Color Then

                    TB_Data.Visible = False

                    ' ----------------------------------
                    ' Name übernehmen
                    ' ----------------------------------

                    If IsRare = True Then

                        ' IsRare selects the table. Rares are matched against the upper-case form
                        ' of Ar_DBRares column 2, and normal goods against Ar_DBGoods column 2
                        ' exactly. Either way column 1 gives the ID, and no match keeps the
                        ' previous Commodity_MainID.
                        For i As Long = 1 To AzRares
                            If LB_Data.Text = UCase(Ar_DBRares(i, 2)) Then
                                Commodity_MainID = Ar_DBRares(i, 1)
                                Exit For
                            End If
                        Next i

                    Else

                        For i As Long = 1 To AzGoods
                            If LB_Data.Text = Ar_DBGoods(i, 2) Then
                                Commodity_MainID = Ar_DBGoods(i, 1)
                                Exit For
                            End If
                        Next i

                    End If


                    ' Unlike the market and location lookups, the picked text itself is shown, so
                    ' a rare appears in upper case.
                    Value_CommodityName.Text = LB_Data.Text
                    Value_CommodityName.ForeColor = Color.White
                    Value_CommodityName.BackColor = VELRELIN_Color_Dark

                    Call FRM_Commodity_Update(Commodity_MainID)
                    TB_Data.Focus()

                End If

            End If

        End If

        ' Refresh repaints the whole form immediately, so every text, colour and icon changed in
        ' this pass appears at once.
        Me.Refresh()

    End Sub


End Class
