' Fills four fixed panels, whose controls end in the digits 1 to 4, with the Ar_Modules entries
' picked by the scroll bar SB_Modules, then refreshes FRM_ShipSummary. Each panel shows a category
' color and label, a name decoded from the raw item string, mount and damage-kind icons, magazine
' or capacity, health, priority, power state and up to eight engineering modifier rows.
' Ar_ModuleCat is read in step with Ar_Modules, and AzModules bounds the list. Panels are reused
' as the list scrolls, so each branch sets the visibility of its controls and no earlier module's
' values stay behind.
Imports System.Math

Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'SHOW MODULES
    Public Sub Show_Modules()

        ' These hold control-name prefixes only. The loop appends the panel digit 1 to 4, so every
        ' panel control must be named as prefix plus digit, for example MD_Name3.
        Dim MDBack, MDType, MDName, MDMag, MDStorage, MDHealth, MDPriority, MDActive, MDPICType, MDPICAim, SelectedModule As String
        Dim MDEEName, MDEEEngineer, MDEEBluePrint, MDEEQuality, MDEELevel As String
        Dim MDMod1Value, MDMod1Name, MDMod2Value, MDMod2Name, MDMod3Value, MDMod3Name, MDMod4Value, MDMod4Name As String
        Dim MDMod5Value, MDMod5Name, MDMod6Value, MDMod6Name, MDMod7Value, MDMod7Name, MDMod8Value, MDMod8Name As String
        Dim Module_Med As String
        ' An upper bound of 4 gives indexes 0 to 4, and only 1 to 4 are filled, one per category
        ' value in Ar_ModuleCat. Category 0 would paint with the unassigned default, Color.Empty,
        ' and a value above 4 would throw on the lookup.
        Dim ModCategoryColor(4) As Color
        ' Scroll offset: the loop shows the modules at zero-based indexes ModTarget to ModTarget +
        ' 3. With SB_Modules.Value = 2, i runs 3 to 6, the panel number i - ModTarget runs 1 to 4,
        ' and the panels show Ar_Modules(2) to Ar_Modules(5).
        Dim ModTarget As Integer = SB_Modules.Value
        ' Set for each module below. It is True when the item string still holds a lowercase hpt_
        ' or int_ after the mixed-case prefixes are removed, and it switches the rest of the name
        ' handling to an uppercased form.
        Dim ModNDSource As Boolean = False

        ' One color per category 1 to 4. These are the same four cases the type caption further
        ' down handles.
        ModCategoryColor(1) = Color.FromArgb(0, 64, 64)
        ModCategoryColor(2) = Color.FromArgb(64, 64, 0)
        ModCategoryColor(3) = Color.FromArgb(64, 0, 0)
        ModCategoryColor(4) = Color.FromArgb(64, 0, 64)

        ' Base names of the fixed panel controls. Controls.Find adds the panel digit to each.
        MDBack = "MD_Back"
        MDType = "MD_Type"
        MDName = "MD_Name"
        MDMag = "MD_Mag"
        MDStorage = "MD_Storage"
        MDHealth = "MD_Health"
        MDPriority = "MD_Priority"
        MDActive = "MD_Active"
        MDPICType = "MD_PIC_Type"
        MDPICAim = "MD_PIC_Aim"

        ' Base names of the engineering labels: the experimental effect, the engineer, the
        ' blueprint, the quality and the level.
        MDEEName = "MD_EEName"
        MDEEEngineer = "MD_EEEngineer"
        MDEEBluePrint = "MD_EEBlueprint"
        MDEEQuality = "MD_EEQuality"
        MDEELevel = "MD_EELevel"

        ' Eight value and name label pairs, one pair per modifier row. The modifier at zero-based
        ' index k lands in row k + 1.
        MDMod1Value = "MD_Mod1Value"
        MDMod1Name = "MD_Mod1Name"
        MDMod2Value = "MD_Mod2Value"
        MDMod2Name = "MD_Mod2Name"
        MDMod3Value = "MD_Mod3Value"
        MDMod3Name = "MD_Mod3Name"
        MDMod4Value = "MD_Mod4Value"
        MDMod4Name = "MD_Mod4Name"

        MDMod5Value = "MD_Mod5Value"
        MDMod5Name = "MD_Mod5Name"
        MDMod6Value = "MD_Mod6Value"
        MDMod6Name = "MD_Mod6Name"
        MDMod7Value = "MD_Mod7Value"
        MDMod7Name = "MD_Mod7Name"
        MDMod8Value = "MD_Mod8Value"
        MDMod8Name = "MD_Mod8Name"

        'Scrollbar Controlled Screens
        For i = 1 + ModTarget To 4 + ModTarget

            ' Controls.Find with True also searches nested containers. Each result is used through
            ' index 0, so a panel that lacks any of these names makes the (0) access throw. The
            ' lookups run again on every pass of the loop and on every call.
            Dim FMDBack As Control() = Controls.Find(MDBack & CStr(i - ModTarget), True)
            Dim FMDType As Control() = Controls.Find(MDType & CStr(i - ModTarget), True)
            Dim FMDName As Control() = Controls.Find(MDName & CStr(i - ModTarget), True)
            Dim FMDMag As Control() = Controls.Find(MDMag & CStr(i - ModTarget), True)
            Dim FMDStorage As Control() = Controls.Find(MDStorage & CStr(i - ModTarget), True)
            Dim FMDHealth As Control() = Controls.Find(MDHealth & CStr(i - ModTarget), True)
            Dim FMDPriority As Control() = Controls.Find(MDPriority & CStr(i - ModTarget), True)
            Dim FMDActive As Control() = Controls.Find(MDActive & CStr(i - ModTarget), True)
            Dim FMDPICType As Control() = Controls.Find(MDPICType & CStr(i - ModTarget), True)
            Dim FMDPICAim As Control() = Controls.Find(MDPICAim & CStr(i - ModTarget), True)

            Dim FMDEEName As Control() = Controls.Find(MDEEName & CStr(i - ModTarget), True)
            Dim FMDEEEngineer As Control() = Controls.Find(MDEEEngineer & CStr(i - ModTarget), True)
            Dim FMDEEBluePrint As Control() = Controls.Find(MDEEBluePrint & CStr(i - ModTarget), True)
            Dim FMDEEQuality As Control() = Controls.Find(MDEEQuality & CStr(i - ModTarget), True)
            Dim FMDEELevel As Control() = Controls.Find(MDEELevel & CStr(i - ModTarget), True)

            Dim FMDMod1Value As Control() = Controls.Find(MDMod1Value & CStr(i - ModTarget), True)
            Dim FMDMod1Name As Control() = Controls.Find(MDMod1Name & CStr(i - ModTarget), True)
            Dim FMDMod2Value As Control() = Controls.Find(MDMod2Value & CStr(i - ModTarget), True)
            Dim FMDMod2Name As Control() = Controls.Find(MDMod2Name & CStr(i - ModTarget), True)
            Dim FMDMod3Value As Control() = Controls.Find(MDMod3Value & CStr(i - ModTarget), True)
            Dim FMDMod3Name As Control() = Controls.Find(MDMod3Name & CStr(i - ModTarget), True)
            Dim FMDMod4Value As Control() = Controls.Find(MDMod4Value & CStr(i - ModTarget), True)
            Dim FMDMod4Name As Control() = Controls.Find(MDMod4Name & CStr(i - ModTarget), True)
            Dim FMDMod5Value As Control() = Controls.Find(MDMod5Value & CStr(i - ModTarget), True)
            Dim FMDMod5Name As Control() = Controls.Find(MDMod5Name & CStr(i - ModTarget), True)
            Dim FMDMod6Value As Control() = Controls.Find(MDMod6Value & CStr(i - ModTarget), True)
            Dim FMDMod6Name As Control() = Controls.Find(MDMod6Name & CStr(i - ModTarget), True)
            Dim FMDMod7Value As Control() = Controls.Find(MDMod7Value & CStr(i - ModTarget), True)
            Dim FMDMod7Name As Control() = Controls.Find(MDMod7Name & CStr(i - ModTarget), True)
            Dim FMDMod8Value As Control() = Controls.Find(MDMod8Value & CStr(i - ModTarget), True)
            Dim FMDMod8Name As Control() = Controls.Find(MDMod8Name & CStr(i - ModTarget), True)

            ' FMDPICTypePic takes the MD_PIC_Aim box and later receives the damage-kind icon.
            ' FMDPICTypeAim takes the MD_PIC_Type box and receives the mount icon. Both casts need
            ' those controls to be PictureBox instances.
            Dim FMDPICTypePic As PictureBox = CType(FMDPICAim(0), PictureBox)
            Dim FMDPICTypeAim As PictureBox = CType(FMDPICType(0), PictureBox)

            ' Both images are cleared first so the IsNothing checks further down can decide
            ' visibility. Without this, a panel that showed a gimballed laser before scrolling
            ' would keep those icons for a module that matches no token.
            FMDPICTypeAim.Image = Nothing
            FMDPICTypePic.Image = Nothing

            ' AzModules is used as the number of modules, so i - 1 indexes a real entry only while
            ' i <= AzModules. Panels past that point fall to the hiding branch at the end.
            If i <= AzModules Then

                SelectedModule = Ar_Modules(i - 1)("Slot")

                'Update Content
                Module_Med = Replace(Replace(Ar_Modules(i - 1)("Item"), "Hpt_", ""), "Int_", "")
                ' The flag is declared outside the loop, so it must be reset here. Otherwise it
                ' would carry over from the module shown in the previous panel.
                ModNDSource = False
                ' Replace is case-sensitive, so the line above drops only the exact prefixes Hpt_
                ' and Int_. A string that still contains lowercase hpt_ or int_ anywhere is
                ' rebuilt from its uppercased form. From then on only the uppercase tokens such as
                ' _GIMBAL match. Example: Hpt_PulseLaser_Gimbal_Medium becomes
                ' PulseLaser_Gimbal_Medium with the flag False, and hpt_pulselaser_gimbal_medium
                ' becomes PULSELASER_GIMBAL_MEDIUM with the flag True.
                If Module_Med.Contains("hpt_") Or Module_Med.Contains("int_") Then
                    ModNDSource = True
                    Module_Med = Replace(Replace(UCase(Ar_Modules(i - 1)("Item")), "HPT_", ""), "INT_", "")
                End If

                ' Each field is read by key from the entry and converted implicitly to the
                ' declared type. ModMag_Med can later be replaced by a cargo capacity.
                ' ModEngineering is checked for Nothing further down, and that check chooses the
                ' engineered or plain branch.
                Dim ModStatus As Boolean = Ar_Modules(i - 1)("On")
                Dim ModPriority As Integer = Ar_Modules(i - 1)("Priority")
                Dim ModMag_Med As Integer = Ar_Modules(i - 1)("AmmoInClip")
                Dim ModStorage_Med As Integer = Ar_Modules(i - 1)("AmmoInHopper")
                Dim ModHealth As Decimal = MD_VELRELIN_Functions.TryCDec(Ar_Modules(i - 1)("Health"), 0D)
                Dim ModEngineering As Object = Ar_Modules(i - 1)("Engineering")

                ' Every control found for this panel gets the color of the module's category,
                ' looked up again from Ar_ModuleCat(i - 1) for each control.
                FMDBack(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDType(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDName(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMag(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDStorage(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDHealth(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDPriority(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDActive(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDPICType(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDPICAim(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))

                FMDEEName(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDEEEngineer(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDEEBluePrint(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDEEQuality(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDEELevel(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))

                FMDMod1Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod1Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod2Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod2Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod3Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod3Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod4Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod4Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))

                FMDMod5Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod5Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod6Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod6Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod7Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod7Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod8Value(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))
                FMDMod8Name(0).BackColor = ModCategoryColor(Ar_ModuleCat(i - 1))

                ' The backing panel is made visible again because the hiding branch at the end may
                ' have hidden it at an earlier scroll position.
                FMDBack(0).Visible = True

                ' A category outside 1 to 4 matches none of these tests and leaves the previous
                ' module's type caption in place.
                If Ar_ModuleCat(i - 1) = 1 Then
                    FMDType(0).Text = CL_CoreInternal
                End If

                If Ar_ModuleCat(i - 1) = 2 Then
                    FMDType(0).Text = CL_OptionalInternal
                End If

                If Ar_ModuleCat(i - 1) = 3 Then
                    FMDType(0).Text = CL_Hardpoint
                End If

                If Ar_ModuleCat(i - 1) = 4 Then
                    FMDType(0).Text = CL_UtilityMount
                End If

                FMDType(0).ForeColor = Color.Gold
                FMDType(0).Visible = True

                ' Collects the translated size word that is placed in front of the name. Each
                ' token test checks both casings because the string is either uppercased or
                ' mixed-case. Each matched token is removed so it does not reach the displayed
                ' name.
                Dim FinalModuleName As String = ""

                ' Example: PulseLaser_Gimbal_Medium matches only the medium test. That gives
                ' FinalModuleName = CL_Med plus a space, and Module_Med = PulseLaser_Gimbal.
                If Module_Med.Contains("_HUGE") Or Module_Med.Contains("_Huge") Then
                    FinalModuleName = FinalModuleName & CL_Huge & " "
                    Module_Med = Replace(Replace(Module_Med, "_HUGE", ""), "_Huge", "")
                End If

                If Module_Med.Contains("_LARGE") Or Module_Med.Contains("_Large") Then
                    FinalModuleName = FinalModuleName & CL_Large & " "
                    Module_Med = Replace(Replace(Module_Med, "_LARGE", ""), "_Large", "")
                End If

                If Module_Med.Contains("_MEDIUM") Or Module_Med.Contains("_Medium") Then
                    FinalModuleName = FinalModuleName & MD_VELRELIN_Vars.CL_Med & " "
                    Module_Med = Replace(Replace(Module_Med, "_MEDIUM", ""), "_Medium", "")
                End If

                If Module_Med.Contains("_SMALL") Or Module_Med.Contains("_Small") Then
                    FinalModuleName = FinalModuleName & CL_Small & " "
                    Module_Med = Replace(Replace(Module_Med, "_SMALL", ""), "_Small", "")
                End If

                ' The tiny token is removed without adding a size word, so such modules show no
                ' size in their name.
                If Module_Med.Contains("_TINY") Or Module_Med.Contains("_Tiny") Then
                    Module_Med = Replace(Replace(Module_Med, "_TINY", ""), "_Tiny", "")
                End If

                ' Mount tokens choose the mount icon. If more than one is present, the later test
                ' wins because each one writes the same box. Continuing the example,
                ' PulseLaser_Gimbal becomes PulseLaser with the gimballed icon.
                If Module_Med.Contains("_GIMBAL") Or Module_Med.Contains("_Gimbal") Then
                    Module_Med = Replace(Replace(Module_Med, "_GIMBAL", ""), "_Gimbal", "")
                    FMDPICTypeAim.Image = My.Resources.Module_Gimballed
                End If

                If Module_Med.Contains("_FIXED") Or Module_Med.Contains("_Fixed") Then
                    Module_Med = Replace(Replace(Module_Med, "_FIXED", ""), "_Fixed", "")
                    FMDPICTypeAim.Image = My.Resources.Module_Fixed
                End If

                If Module_Med.Contains("_TURRET") Or Module_Med.Contains("_Turret") Then
                    Module_Med = Replace(Replace(Module_Med, "_TURRET", ""), "_Turret", "")
                    FMDPICTypeAim.Image = My.Resources.Module_Turret
                End If

                ' Damage-kind icons come from plain substring tests on what is left of the name,
                ' so the word can appear anywhere in it. A later group overrides an earlier one: a
                ' name that contains both a laser word and a missile word ends up with the
                ' explosive icon.
                If Module_Med.Contains("LASER") Or Module_Med.Contains("Laser") Then
                    FMDPICTypePic.Image = My.Resources.Module_Thermal
                End If

                If Module_Med.Contains("CANNON") Or Module_Med.Contains("PLASMA") Or Module_Med.Contains("GUN") Or Module_Med.Contains("Cannon") Or Module_Med.Contains("Plasma") Or Module_Med.Contains("Gun") Then
                    FMDPICTypePic.Image = My.Resources.Module_Kinetic
                End If

                If Module_Med.Contains("MISSILE") Or Module_Med.Contains("MINE") Or Module_Med.Contains("TORPEDO") Or Module_Med.Contains("SINK") Or Module_Med.Contains("Missile") Or Module_Med.Contains("Mine") Or Module_Med.Contains("Torpedo") Or Module_Med.Contains("Sink") Then
                    FMDPICTypePic.Image = My.Resources.Module_Explosive
                End If

                ' Size-coded names carry a _Size token followed by one digit. InStr gives the
                ' 1-based start of the token, the digit sits five characters later, and Left cuts
                ' off the token and everything after it. Example: CargoRack_Size6_Class1 gives
                ' position 10, Mid at 15 reads 6, Left keeps CargoRack, and the capacity becomes 2
                ' ^ 6 = 64. Only one digit is read, and CInt needs that character to be a digit.
                If Module_Med.Contains("_SIZE") Or Module_Med.Contains("_Size") Then
                    Dim ModSizeFinder As Integer
                    ' The casing searched follows ModNDSource, to match the uppercasing applied to
                    ' that form of the name.
                    If ModNDSource Then
                        ModSizeFinder = InStr(Module_Med, "_SIZE")
                    Else
                        ModSizeFinder = InStr(Module_Med, "_Size")
                    End If

                    Dim ModSize As Integer
                    ModSize = CInt(Mid(Module_Med, ModSizeFinder + 5, 1))
                    Module_Med = Strings.Left(Module_Med, ModSizeFinder - 1)
                    If Module_Med.Contains("CARGO") Or Module_Med.Contains("Cargo") Then
                        ' For cargo racks this computed capacity replaces the AmmoInClip value, so
                        ' the magazine block below shows it under the capacity caption.
                        ModMag_Med = CInt(2 ^ ModSize)
                    End If
                End If

                ' The uppercased form is shown as it stands. The mixed-case form goes through
                ' CorrectModString first. The size word, if there is one, goes in front in both
                ' cases.
                If ModNDSource Then
                    FMDName(0).Text = FinalModuleName & Module_Med
                Else
                    FMDName(0).Text = FinalModuleName & MD_VELRELIN_Functions.CorrectModString(Module_Med)
                End If
                FMDName(0).Visible = True

                ' The magazine row appears only when ModMag_Med is positive, and the storage row
                ' can appear only inside that case. The first matching word chooses the caption,
                ' in the order passenger, cargo, magazine. Format with #,##0 adds group
                ' separators, while the cargo capacity is printed with CStr and has none.
                If ModMag_Med > 0 Then
                    If Module_Med.Contains("PASSENGER") Or Module_Med.Contains("Passenger") Then
                        FMDMag(0).Text = CL_Cabins & ": " & Format(ModMag_Med, "#,##0")
                    ElseIf Module_Med.Contains("CARGO") Or Module_Med.Contains("Cargo") Then
                        FMDMag(0).Text = CL_Capacity & ": " & CStr(ModMag_Med)
                    Else
                        FMDMag(0).Text = CL_Magazine & ": " & Format(ModMag_Med, "#,##0")
                    End If
                    FMDMag(0).ForeColor = Color.Silver
                    FMDMag(0).Visible = True
                    If ModStorage_Med > 0 Then
                        FMDStorage(0).Text = CL_Storage & ": " & Format(ModStorage_Med, "#,##0")
                        FMDStorage(0).ForeColor = Color.Silver
                        FMDStorage(0).Visible = True
                    Else
                        ' Hidden explicitly so a storage value from this panel's previous module
                        ' does not stay on screen.
                        FMDStorage(0).Visible = False
                    End If
                Else
                    ' Without a positive magazine value both rows are hidden, for the same reuse
                    ' reason.
                    FMDMag(0).Visible = False
                    FMDStorage(0).Visible = False
                End If

                ' Health is a fraction. For example 0.87654 becomes 87.654, Round to two places
                ' gives 87.65, and the label shows 87.65 %. Math.Round on a Decimal rounds
                ' midpoints to the even digit by default.
                FMDHealth(0).Text = CStr(Round(ModHealth * 100, 2)) & " %"
                ' Color bands: exactly 1 is lime, 0.8 up to below 1 is green-yellow, 0.6 to 0.8 is
                ' yellow, 0.4 to 0.6 is gold, 0.2 to 0.4 is coral, and 0 to 0.2 is red. Each band
                ' includes its lower bound. A value above 1 or below 0 matches no band and keeps
                ' the label's previous color.
                If ModHealth = 1 Then
                    FMDHealth(0).ForeColor = Color.Lime
                End If
                If ModHealth < 1 And ModHealth >= 0.8 Then
                    FMDHealth(0).ForeColor = Color.GreenYellow
                End If
                If ModHealth < 0.8 And ModHealth >= 0.6 Then
                    FMDHealth(0).ForeColor = Color.Yellow
                End If
                If ModHealth < 0.6 And ModHealth >= 0.4 Then
                    FMDHealth(0).ForeColor = Color.Gold
                End If
                If ModHealth < 0.4 And ModHealth >= 0.2 Then
                    FMDHealth(0).ForeColor = Color.Coral
                End If
                If ModHealth < 0.2 And ModHealth >= 0 Then
                    FMDHealth(0).ForeColor = Color.Red
                End If
                FMDHealth(0).Visible = True

                ' ModPriority is an Integer and is joined to the caption through implicit
                ' conversion to text.
                FMDPriority(0).Text = CL_Priority & ": " & ModPriority
                FMDPriority(0).ForeColor = Color.GreenYellow
                FMDPriority(0).Visible = True

                If ModStatus Then
                    FMDActive(0).Text = CL_Active
                    FMDActive(0).ForeColor = Color.LimeGreen
                Else
                    FMDActive(0).Text = CL_Inactive
                    FMDActive(0).ForeColor = Color.Salmon
                End If
                FMDActive(0).Visible = True

                ' Each icon box is shown only if one of the token tests above set its image. This
                ' relies on both images having been cleared at the start of the pass.
                If IsNothing(FMDPICTypePic.Image) Then
                    FMDPICTypePic.Visible = False
                Else
                    FMDPICTypePic.Visible = True
                End If
                If IsNothing(FMDPICTypeAim.Image) Then
                    FMDPICTypeAim.Visible = False
                Else
                    FMDPICTypeAim.Visible = True
                End If


                ' Engineering is Nothing for a module that is not engineered. That case takes the
                ' Else branch further down, which still fills the effect label with the
                ' no-experimental caption.
                If Not IsNothing(ModEngineering) Then


                    Dim ModEngineer As String = UCase(ModEngineering("Engineer"))
                    Dim ModEngineerID As Decimal = ModEngineering("EngineerID")
                    Dim ModBlueprintID As Decimal = ModEngineering("BlueprintID")
                    Dim ModBlueprintName As String = UCase(ModEngineering("BlueprintName"))
                    Dim ModLevel As Integer = ModEngineering("Level")
                    Dim ModQuality As Decimal = ModEngineering("Quality")
                    Dim ModExperimental As String = UCase(ModEngineering("ExperimentalEffect"))
                    Dim ModExperimentalLocalised As String = UCase(ModEngineering("ExperimentalEffect_Localised"))
                    Dim ModModifiers As Object = ModEngineering("Modifiers")
                    Dim ModChangedValue As Double
                    Dim ModChangePercent As Decimal

                    ' VB string comparison treats Nothing as equal to an empty string, so a
                    ' missing or a blank localised effect both show CL_NoExperimental.
                    If ModExperimentalLocalised = "" Then ModExperimentalLocalised = CL_NoExperimental

                    FMDEEName(0).Text = ModExperimentalLocalised
                    FMDEEName(0).Visible = True

                    FMDEEEngineer(0).Text = ModEngineer
                    FMDEEEngineer(0).ForeColor = Color.LightSteelBlue
                    FMDEEEngineer(0).Visible = True

                    ' Blueprint names are shown uppercased, with underscores turned into spaces.
                    FMDEEBluePrint(0).Text = Replace(ModBlueprintName, "_", " ")
                    FMDEEBluePrint(0).ForeColor = Color.LightSkyBlue
                    FMDEEBluePrint(0).Visible = True

                    ' Quality is a fraction and is turned into a percentage the same way as
                    ' health, rounded to two places.
                    FMDEEQuality(0).Text = CL_Quality & ": " & CStr(Round(ModQuality * 100, 2)) & " %"
                    FMDEEQuality(0).ForeColor = Color.LightSteelBlue
                    FMDEEQuality(0).Visible = True

                    FMDEELevel(0).Text = CL_Level & ": " & CStr(ModLevel)
                    FMDEELevel(0).ForeColor = Color.LightSkyBlue
                    FMDEELevel(0).Visible = True

                    ' AndAlso stops before .count is evaluated when Modifiers is Nothing. Both
                    ' count and the indexing below are late-bound on whatever collection the entry
                    ' holds.
                    If Not IsNothing(ModModifiers) AndAlso ModModifiers.count > 0 Then

                        ' IC is the zero-based modifier index and chooses the row, from IC 0 in
                        ' row 1 up to IC 7 in row 8. A modifier at index 8 or above is still
                        ' looped over but fills no row.
                        For IC As Integer = 0 To ModModifiers.count - 1

                            Dim ModModifierLabel As String = ModModifiers(IC)("Label")
                            Dim ModModifierNewValue As Decimal = ModModifiers(IC)("Value")
                            Dim ModModifierOriValue As Decimal = ModModifiers(IC)("OriginalValue")
                            Dim ModModifierLessIsGood As Boolean = ModModifiers(IC)("LessIsGood")

                            ' With an original value of zero no ratio can be taken, so the new
                            ' value itself, rounded to one place, is shown with the percent sign.
                            ' Otherwise the change is the ratio as a percentage, rounded to one
                            ' place before 100 is subtracted. New 12 over original 10 gives 120.0
                            ' and +20 %. New 7.5 over 10 gives 75.0 and -25 %.
                            If ModModifierOriValue = 0 Then
                                ModChangedValue = Round(ModModifierNewValue, 1)
                            Else
                                ModChangePercent = Round(((ModModifierNewValue / ModModifierOriValue) * 100), 1)
                                ModChangedValue = (ModChangePercent - 100)
                            End If

                            ' Changes beyond plus or minus 100 are shown as whole numbers. New
                            ' 7.55 over original 3 gives 251.666…, which rounds to 251.7, a change
                            ' of 151.7, shown as +152 %.
                            If ModChangedValue > 100 Or ModChangedValue < -100 Then
                                ModChangedValue = Round(ModChangedValue, 0)
                            End If

                            ' Only a positive change gets a leading plus, so a zero change reads 0
                            ' %. LessIsGood flips which direction is green. Zero counts as not
                            ' below zero, so it is coral when less is good and green otherwise.
                            If IC = 0 Then
                                If ModChangedValue > 0 Then
                                    FMDMod1Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod1Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod1Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod1Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod1Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod1Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod1Value(0).Visible = True

                                ' Modifier labels go through the same CorrectModString call used
                                ' for mixed-case module names, and all rows share the aquamarine
                                ' name color.
                                FMDMod1Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod1Name(0).ForeColor = Color.Aquamarine
                                FMDMod1Name(0).Visible = True
                            End If

                            ' Rows 2 to 8 repeat the row 1 logic for their own label pair. Any
                            ' change to the sign, color or label handling has to be made in all
                            ' eight blocks.
                            If IC = 1 Then
                                If ModChangedValue > 0 Then
                                    FMDMod2Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod2Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod2Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod2Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod2Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod2Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod2Value(0).Visible = True

                                FMDMod2Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod2Name(0).ForeColor = Color.Aquamarine
                                FMDMod2Name(0).Visible = True
                            End If

                            If IC = 2 Then
                                If ModChangedValue > 0 Then
                                    FMDMod3Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod3Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod3Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod3Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod3Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod3Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod3Value(0).Visible = True

                                FMDMod3Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod3Name(0).ForeColor = Color.Aquamarine
                                FMDMod3Name(0).Visible = True
                            End If

                            If IC = 3 Then
                                If ModChangedValue > 0 Then
                                    FMDMod4Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod4Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod4Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod4Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod4Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod4Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod4Value(0).Visible = True

                                FMDMod4Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod4Name(0).ForeColor = Color.Aquamarine
                                FMDMod4Name(0).Visible = True
                            End If

                            If IC = 4 Then
                                If ModChangedValue > 0 Then
                                    FMDMod5Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod5Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod5Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod5Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod5Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod5Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod5Value(0).Visible = True

                                FMDMod5Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod5Name(0).ForeColor = Color.Aquamarine
                                FMDMod5Name(0).Visible = True
                            End If

                            If IC = 5 Then
                                If ModChangedValue > 0 Then
                                    FMDMod6Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod6Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod6Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod6Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod6Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod6Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod6Value(0).Visible = True

                                FMDMod6Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod6Name(0).ForeColor = Color.Aquamarine
                                FMDMod6Name(0).Visible = True
                            End If

                            If IC = 6 Then
                                If ModChangedValue > 0 Then
                                    FMDMod7Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod7Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod7Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod7Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod7Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod7Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod7Value(0).Visible = True

                                FMDMod7Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod7Name(0).ForeColor = Color.Aquamarine
                                FMDMod7Name(0).Visible = True
                            End If

                            ' Row 8 is the last row with labels, so the row count caps what a
                            ' panel can show for heavily modified modules.
                            If IC = 7 Then
                                If ModChangedValue > 0 Then
                                    FMDMod8Value(0).Text = "+" & CStr(ModChangedValue) & " %"
                                Else
                                    FMDMod8Value(0).Text = CStr(ModChangedValue) & " %"
                                End If
                                If ModModifierLessIsGood Then
                                    If ModChangedValue < 0 Then
                                        FMDMod8Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FMDMod8Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If ModChangedValue < 0 Then
                                        FMDMod8Value(0).ForeColor = Color.Coral
                                    Else
                                        FMDMod8Value(0).ForeColor = Color.LawnGreen
                                    End If

                                End If

                                FMDMod8Value(0).Visible = True

                                FMDMod8Name(0).Text = MD_VELRELIN_Functions.CorrectModString(ModModifierLabel)
                                FMDMod8Name(0).ForeColor = Color.Aquamarine
                                FMDMod8Name(0).Visible = True

                            End If

                        Next

                        'Clear Unused Slot
                        If ModModifiers.count = 1 Then
                            ' Rows past the modifier count are hidden, so a panel reused after a
                            ' module with more modifiers shows no leftovers. With count 3, rows 4
                            ' to 8 are hidden. A count of 8 or more matches none of these tests
                            ' and hides nothing.
                            FMDMod2Value(0).Visible = False
                            FMDMod2Name(0).Visible = False
                            FMDMod3Value(0).Visible = False
                            FMDMod3Name(0).Visible = False
                            FMDMod4Value(0).Visible = False
                            FMDMod4Name(0).Visible = False
                            FMDMod5Value(0).Visible = False
                            FMDMod5Name(0).Visible = False
                            FMDMod6Value(0).Visible = False
                            FMDMod6Name(0).Visible = False
                            FMDMod7Value(0).Visible = False
                            FMDMod7Name(0).Visible = False
                            FMDMod8Value(0).Visible = False
                            FMDMod8Name(0).Visible = False
                        End If

                        If ModModifiers.count = 2 Then
                            FMDMod3Value(0).Visible = False
                            FMDMod3Name(0).Visible = False
                            FMDMod4Value(0).Visible = False
                            FMDMod4Name(0).Visible = False
                            FMDMod5Value(0).Visible = False
                            FMDMod5Name(0).Visible = False
                            FMDMod6Value(0).Visible = False
                            FMDMod6Name(0).Visible = False
                            FMDMod7Value(0).Visible = False
                            FMDMod7Name(0).Visible = False
                            FMDMod8Value(0).Visible = False
                            FMDMod8Name(0).Visible = False
                        End If

                        If ModModifiers.count = 3 Then
                            FMDMod4Value(0).Visible = False
                            FMDMod4Name(0).Visible = False
                            FMDMod5Value(0).Visible = False
                            FMDMod5Name(0).Visible = False
                            FMDMod6Value(0).Visible = False
                            FMDMod6Name(0).Visible = False
                            FMDMod7Value(0).Visible = False
                            FMDMod7Name(0).Visible = False
                            FMDMod8Value(0).Visible = False
                            FMDMod8Name(0).Visible = False
                        End If

                        If ModModifiers.count = 4 Then
                            FMDMod5Value(0).Visible = False
                            FMDMod5Name(0).Visible = False
                            FMDMod6Value(0).Visible = False
                            FMDMod6Name(0).Visible = False
                            FMDMod7Value(0).Visible = False
                            FMDMod7Name(0).Visible = False
                            FMDMod8Value(0).Visible = False
                            FMDMod8Name(0).Visible = False
                        End If

                        If ModModifiers.count = 5 Then
                            FMDMod6Value(0).Visible = False
                            FMDMod6Name(0).Visible = False
                            FMDMod7Value(0).Visible = False
                            FMDMod7Name(0).Visible = False
                            FMDMod8Value(0).Visible = False
                            FMDMod8Name(0).Visible = False
                        End If

                        If ModModifiers.count = 6 Then
                            FMDMod7Value(0).Visible = False
                            FMDMod7Name(0).Visible = False
                            FMDMod8Value(0).Visible = False
                            FMDMod8Name(0).Visible = False
                        End If

                        ' With seven modifiers only the last row is left unused.
                        If ModModifiers.count = 7 Then
                            FMDMod8Value(0).Visible = False
                            FMDMod8Name(0).Visible = False
                        End If

                    Else

                        ' The module is engineered but has no modifiers. The engineer details
                        ' stay visible and all modifier rows are hidden.
                        FMDMod1Value(0).Visible = False
                        FMDMod1Name(0).Visible = False
                        FMDMod2Value(0).Visible = False
                        FMDMod2Name(0).Visible = False
                        FMDMod3Value(0).Visible = False
                        FMDMod3Name(0).Visible = False
                        FMDMod4Value(0).Visible = False
                        FMDMod4Name(0).Visible = False
                        FMDMod5Value(0).Visible = False
                        FMDMod5Name(0).Visible = False
                        FMDMod6Value(0).Visible = False
                        FMDMod6Name(0).Visible = False
                        FMDMod7Value(0).Visible = False
                        FMDMod7Name(0).Visible = False
                        FMDMod8Value(0).Visible = False
                        FMDMod8Name(0).Visible = False

                    End If

                Else

                    ' A module that is not engineered still shows the no-experimental caption in
                    ' the effect label. The engineer, blueprint, quality and level labels and all
                    ' eight modifier rows are hidden, since a previously shown module may have
                    ' left them visible.
                    FMDEEName(0).Text = CL_NoExperimental
                    FMDEEName(0).Visible = True

                    FMDEEEngineer(0).Visible = False
                    FMDEEBluePrint(0).Visible = False
                    FMDEEQuality(0).Visible = False
                    FMDEELevel(0).Visible = False

                    FMDMod1Value(0).Visible = False
                    FMDMod1Name(0).Visible = False
                    FMDMod2Value(0).Visible = False
                    FMDMod2Name(0).Visible = False
                    FMDMod3Value(0).Visible = False
                    FMDMod3Name(0).Visible = False
                    FMDMod4Value(0).Visible = False
                    FMDMod4Name(0).Visible = False
                    FMDMod5Value(0).Visible = False
                    FMDMod5Name(0).Visible = False
                    FMDMod6Value(0).Visible = False
                    FMDMod6Name(0).Visible = False
                    FMDMod7Value(0).Visible = False
                    FMDMod7Name(0).Visible = False
                    FMDMod8Value(0).Visible = False
                    FMDMod8Name(0).Visible = False

                End If
            Else
                ' Panels past the end of the list are blanked completely. With AzModules = 6 and
                ' an offset of 4, i runs 5 to 8: panels 1 and 2 show Ar_Modules(4) and
                ' Ar_Modules(5), and panels 3 and 4 end up here.
                FMDBack(0).Visible = False
                FMDType(0).Visible = False
                FMDName(0).Visible = False
                FMDMag(0).Visible = False
                FMDStorage(0).Visible = False
                FMDHealth(0).Visible = False
                FMDPriority(0).Visible = False
                FMDActive(0).Visible = False
                FMDPICType(0).Visible = False
                FMDPICAim(0).Visible = False

                ' The engineering labels and modifier rows are hidden as well, because any of them
                ' may have been made visible for a module this panel showed before.
                FMDEEName(0).Visible = False
                FMDEEEngineer(0).Visible = False
                FMDEEBluePrint(0).Visible = False
                FMDEEQuality(0).Visible = False
                FMDEELevel(0).Visible = False

                FMDMod1Value(0).Visible = False
                FMDMod1Name(0).Visible = False
                FMDMod2Value(0).Visible = False
                FMDMod2Name(0).Visible = False
                FMDMod3Value(0).Visible = False
                FMDMod3Name(0).Visible = False
                FMDMod4Value(0).Visible = False
                FMDMod4Name(0).Visible = False
                FMDMod5Value(0).Visible = False
                FMDMod5Name(0).Visible = False
                FMDMod6Value(0).Visible = False
                FMDMod6Name(0).Visible = False
                FMDMod7Value(0).Visible = False
                FMDMod7Name(0).Visible = False
                FMDMod8Value(0).Visible = False
                FMDMod8Name(0).Visible = False
            End If

        Next i

        'UPDATE GRAPHIC
        FRM_ShipSummary.Refresh()

    End Sub

End Class
