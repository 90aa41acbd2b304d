' Fills four reused rows of controls on this form with ship module data, showing the run of
' modules that starts at the value of SB_Modules. Each row's controls are found by a base name
' plus the row number 1 to 4, and each row is filled from one entry of Ar_Modules and its category
' code in Ar_ModuleCat. The raw item identifier is stripped of its prefix, size and mount parts to
' build the display name and pick icons. Health, priority, power state, capacity and engineering
' modifiers fill the rest of the row. Rows past AzModules are hidden, and Panel_ShipSummary is
' repainted once after all four rows.
Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Can be called again whenever the offset or the module data changes, because each call sets
    ''' or hides every control of every row rather than relying on what an earlier call left behind.
    ''' It relies on Ar_Modules and Ar_ModuleCat holding at least AzModules entries each, indexed
    ''' from 0, since row data is read at index i - 1 for each i up to AzModules.
    ''' </summary>
    Public Sub Show_Modules()
        Dim Slot, vmd_type, vmd_name, vmd_mag, vmd_storage, vmd_health, vmd_priority, vmd_active As String
        Dim vmd_pic_type, vmd_pic_aim, vmd_eename, vmd_eeengineer, vmd_eeblueprint, vmd_eequality, vmd_eelevel As String
        Dim vmd_mod1value, vmd_mod1name, vmd_mod2value, vmd_mod2name, vmd_mod3value, vmd_mod3name, vmd_mod4value, vmd_mod4name As String
        Dim vmd_mod5value, vmd_mod5name, vmd_mod6value, vmd_mod6name, vmd_mod7value, vmd_mod7name, vmd_mod8value, vmd_mod8name As String
        Dim vmd_back As String
        ' Indexed directly by the category code from Ar_ModuleCat, so slots 1 to 4 are used and
        ' slot 0 keeps the default Color value; a code above 4 or below 0 would fall outside the
        ' array.
        Dim colorvalue(4) As Color
        ' Records whether the item identifier had to be upper-cased. This later decides which
        ' casing of the size suffix is searched for, and whether the name skips CorrectModString.
        Dim ItemUpperCased As Boolean = False
        ' Offset of the first module shown: row r of the display shows module number StartModule +
        ' r, read from Ar_Modules at index StartModule + r - 1.
        Dim StartModule As Integer = SB_Modules.Value

        ' Background per category, matched to the type labels set further down: 1 core internal, 2
        ' optional internal, 3 hardpoint, 4 utility mount.
        colorvalue(1) = Color.FromArgb(0, 64, 64)
        colorvalue(2) = Color.FromArgb(64, 64, 0)
        colorvalue(3) = Color.FromArgb(64, 0, 0)
        colorvalue(4) = Color.FromArgb(64, 0, 64)


        ' Base names of the per-row controls; the row number 1 to 4 is appended to each, so row
        ' 3's name label is looked up as MD_Name3.
        vmd_back = "MD_Back"
        vmd_type = "MD_Type"
        vmd_name = "MD_Name"
        vmd_mag = "MD_Mag"
        vmd_storage = "MD_Storage"
        vmd_health = "MD_Health"
        vmd_priority = "MD_Priority"
        vmd_active = "MD_Active"
        vmd_pic_type = "MD_PIC_Type"
        vmd_pic_aim = "MD_PIC_Aim"
        vmd_eename = "MD_EEName"
        vmd_eeengineer = "MD_EEEngineer"
        vmd_eeblueprint = "MD_EEBlueprint"
        vmd_eequality = "MD_EEQuality"
        vmd_eelevel = "MD_EELevel"
        vmd_mod1value = "MD_Mod1Value"
        vmd_mod1name = "MD_Mod1Name"
        vmd_mod2value = "MD_Mod2Value"
        vmd_mod2name = "MD_Mod2Name"
        vmd_mod3value = "MD_Mod3Value"
        vmd_mod3name = "MD_Mod3Name"
        vmd_mod4value = "MD_Mod4Value"
        vmd_mod4name = "MD_Mod4Name"
        vmd_mod5value = "MD_Mod5Value"
        vmd_mod5name = "MD_Mod5Name"
        vmd_mod6value = "MD_Mod6Value"
        vmd_mod6name = "MD_Mod6Name"
        vmd_mod7value = "MD_Mod7Value"
        vmd_mod7name = "MD_Mod7Name"
        vmd_mod8value = "MD_Mod8Value"
        vmd_mod8name = "MD_Mod8Name"

        ' Walks four consecutive module numbers, and i - StartModule gives the row number. With
        ' StartModule = 5, i runs from 6 to 9, row 1 shows Ar_Modules(5) and row 4 shows
        ' Ar_Modules(8).
        For i = 1 + StartModule To 4 + StartModule

            ' Controls.Find with True also searches nested containers, so the row controls may sit
            ' inside panels. Each result is used through element (0), which takes the first match
            ' and assumes every name exists on the form; a missing control would make that index
            ' throw.
            Dim FindMD_Back() As Control = Me.Controls.Find(vmd_back & (i - StartModule).ToString, True)
            Dim FindMD_Type() As Control = Me.Controls.Find(vmd_type & (i - StartModule).ToString, True)
            Dim FindMD_Name() As Control = Me.Controls.Find(vmd_name & (i - StartModule).ToString, True)
            Dim FindMD_Mag() As Control = Me.Controls.Find(vmd_mag & (i - StartModule).ToString, True)
            Dim FindMD_Storage() As Control = Me.Controls.Find(vmd_storage & (i - StartModule).ToString, True)
            Dim FindMD_Health() As Control = Me.Controls.Find(vmd_health & (i - StartModule).ToString, True)
            Dim FindMD_Priority() As Control = Me.Controls.Find(vmd_priority & (i - StartModule).ToString, True)
            Dim FindMD_Active() As Control = Me.Controls.Find(vmd_active & (i - StartModule).ToString, True)
            Dim FindMD_PIC_Type() As Control = Me.Controls.Find(vmd_pic_type & (i - StartModule).ToString, True)
            Dim FindMD_PIC_Aim() As Control = Me.Controls.Find(vmd_pic_aim & (i - StartModule).ToString, True)
            Dim FindMD_EEName() As Control = Me.Controls.Find(vmd_eename & (i - StartModule).ToString, True)
            Dim FindMD_EEEngineer() As Control = Me.Controls.Find(vmd_eeengineer & (i - StartModule).ToString, True)
            Dim FindMD_EEBlueprint() As Control = Me.Controls.Find(vmd_eeblueprint & (i - StartModule).ToString, True)
            Dim FindMD_EEQuality() As Control = Me.Controls.Find(vmd_eequality & (i - StartModule).ToString, True)
            Dim FindMD_EELevel() As Control = Me.Controls.Find(vmd_eelevel & (i - StartModule).ToString, True)
            Dim FindMD_Mod1Value() As Control = Me.Controls.Find(vmd_mod1value & (i - StartModule).ToString, True)
            Dim FindMD_Mod1Name() As Control = Me.Controls.Find(vmd_mod1name & (i - StartModule).ToString, True)
            Dim FindMD_Mod2Value() As Control = Me.Controls.Find(vmd_mod2value & (i - StartModule).ToString, True)
            Dim FindMD_Mod2Name() As Control = Me.Controls.Find(vmd_mod2name & (i - StartModule).ToString, True)
            Dim FindMD_Mod3Value() As Control = Me.Controls.Find(vmd_mod3value & (i - StartModule).ToString, True)
            Dim FindMD_Mod3Name() As Control = Me.Controls.Find(vmd_mod3name & (i - StartModule).ToString, True)
            Dim FindMD_Mod4Value() As Control = Me.Controls.Find(vmd_mod4value & (i - StartModule).ToString, True)
            Dim FindMD_Mod4Name() As Control = Me.Controls.Find(vmd_mod4name & (i - StartModule).ToString, True)
            Dim FindMD_Mod5Value() As Control = Me.Controls.Find(vmd_mod5value & (i - StartModule).ToString, True)
            Dim FindMD_Mod5Name() As Control = Me.Controls.Find(vmd_mod5name & (i - StartModule).ToString, True)
            Dim FindMD_Mod6Value() As Control = Me.Controls.Find(vmd_mod6value & (i - StartModule).ToString, True)
            Dim FindMD_Mod6Name() As Control = Me.Controls.Find(vmd_mod6name & (i - StartModule).ToString, True)
            Dim FindMD_Mod7Value() As Control = Me.Controls.Find(vmd_mod7value & (i - StartModule).ToString, True)
            Dim FindMD_Mod7Name() As Control = Me.Controls.Find(vmd_mod7name & (i - StartModule).ToString, True)
            Dim FindMD_Mod8Value() As Control = Me.Controls.Find(vmd_mod8value & (i - StartModule).ToString, True)
            Dim FindMD_Mod8Name() As Control = Me.Controls.Find(vmd_mod8name & (i - StartModule).ToString, True)
            ' The names cross over: MD_PIC_Type_V holds the control named MD_PIC_Aim plus the row
            ' number, and MD_PIC_Aim_V holds the one named MD_PIC_Type plus the row number. Mount
            ' icons therefore land in the MD_PIC_Type box and damage-type icons in the MD_PIC_Aim
            ' box, and any layout change has to follow this pairing. Both are assigned as
            ' PictureBox, so those controls must be PictureBoxes.
            Dim MD_PIC_Type_V As PictureBox = FindMD_PIC_Aim(0)
            Dim MD_PIC_Aim_V As PictureBox = FindMD_PIC_Type(0)

            ' Images are cleared on every pass, including for empty rows. The icon checks below
            ' therefore start from nothing, and the visibility test after them reflects only this
            ' row's item.
            MD_PIC_Aim_V.Image = Nothing
            MD_PIC_Type_V.Image = Nothing

            ' AzModules acts as the count of filled entries. Module numbers past it have no data,
            ' and their row is hidden in the Else branch.
            If i <= AzModules Then

                Slot = Ar_Modules(i - 1)("Slot")

                ' Strips the "Hpt_" and "Int_" prefixes in this exact casing. If a lowercase
                ' prefix is still present, ItemUpperCased is set and the item is re-read in upper case, so
                ' both prefixes are removed whatever their casing.
                Dim item_raw As String = Replace(Replace(Ar_Modules(i - 1)("Item"), "Hpt_", ""), "Int_", "")
                ' Reset for each row because the flag is declared outside the loop; without this,
                ' one upper-cased item would carry its casing rule into every later row.
                ItemUpperCased = False
                If item_raw.Contains("hpt_") Or item_raw.Contains("int_") Then
                    ItemUpperCased = True
                    ' Upper-cases the whole identifier before stripping, so the prefix is removed
                    ' whatever its casing. For example, hpt_pulselaser_fixed_medium still holds
                    ' hpt_ after the first pass and becomes PULSELASER_FIXED_MEDIUM here.
                    item_raw = Replace(Replace(UCase(Ar_Modules(i - 1)("Item")), "HPT_", ""), "INT_", "")
                End If

                ' Fields are read from the entry by key and converted implicitly to the declared
                ' types, so each value must be convertible to its type.
                Dim Module_On As Boolean = Ar_Modules(i - 1)("On")
                Dim Priority As Integer = Ar_Modules(i - 1)("Priority")
                Dim AmmoInClip As Integer = Ar_Modules(i - 1)("AmmoInClip")
                Dim AmmoInHopper As Integer = Ar_Modules(i - 1)("AmmoInHopper")
                ' Unlike the fields around it, health is converted through TryCDec, with 0 passed
                ' as its second argument.
                Dim Module_Health As Decimal = MD_VELRELIN_Functions.TryCDec(Ar_Modules(i - 1)("Health"), 0)
                ' Kept as Object and tested for Nothing further down; a module without engineering
                ' takes the no-experimental branch.
                Dim Ar_Engineering As Object = Ar_Modules(i - 1)("Engineering")

                ' All 31 controls of the row take the category's background, so the whole row
                ' changes colour together when a module of another category moves into it.
                FindMD_Back(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Type(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mag(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Storage(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Health(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Priority(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Active(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_PIC_Type(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_PIC_Aim(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_EEName(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_EEEngineer(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_EEBlueprint(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_EEQuality(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_EELevel(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod1Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod1Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod2Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod2Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod3Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod3Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod4Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod4Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod5Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod5Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod6Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod6Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod7Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod7Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod8Value(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))
                FindMD_Mod8Name(0).BackColor = colorvalue(Ar_ModuleCat(i - 1))

                ' Only the backing control is made visible here; each other control is shown or
                ' hidden below according to its own data.
                FindMD_Back(0).Visible = True


                ' A category code outside 1 to 4 sets no text, so the label would keep whatever an
                ' earlier call put there.
                If Ar_ModuleCat(i - 1) = 1 Then FindMD_Type(0).Text = CL_CoreInternal
                If Ar_ModuleCat(i - 1) = 2 Then FindMD_Type(0).Text = CL_OptionalInternal
                If Ar_ModuleCat(i - 1) = 3 Then FindMD_Type(0).Text = CL_Hardpoint
                If Ar_ModuleCat(i - 1) = 4 Then FindMD_Type(0).Text = CL_UtilityMount
                FindMD_Type(0).ForeColor = Color.Gold
                FindMD_Type(0).Visible = True

                '' When Size and Mount is in item
                Dim modifier As String = ""

                ' Each size and mount check accepts both the all-upper and the title-case form,
                ' since item_raw may have been upper-cased above. The size word goes into modifier
                ' with a trailing space and is placed before the name later on. The suffix is
                ' removed so it does not reach the name or the type checks.
                If item_raw.Contains("_HUGE") Or item_raw.Contains("_Huge") Then
                    modifier &= CL_Huge + " "
                    item_raw = Replace(Replace(item_raw, "_HUGE", ""), "_Huge", "")
                End If
                If item_raw.Contains("_LARGE") Or item_raw.Contains("_Large") Then
                    modifier &= CL_Large + " "
                    item_raw = Replace(Replace(item_raw, "_LARGE", ""), "_Large", "")
                End If

                If item_raw.Contains("_MEDIUM") Or item_raw.Contains("_Medium") Then
                    ' The medium label is taken from MD_VELRELIN_Vars by its full name, while the
                    ' other size labels are not qualified.
                    modifier &= MD_VELRELIN_Vars.CL_Med + " "
                    item_raw = Replace(Replace(item_raw, "_MEDIUM", ""), "_Medium", "")
                End If

                If item_raw.Contains("_SMALL") Or item_raw.Contains("_Small") Then
                    modifier &= CL_Small + " "
                    item_raw = Replace(Replace(item_raw, "_SMALL", ""), "_Small", "")
                End If

                ' Tiny is stripped but adds no size word, so a tiny module shows its bare name.
                If item_raw.Contains("_TINY") Or item_raw.Contains("_Tiny") Then
                    item_raw = Replace(Replace(item_raw, "_TINY", ""), "_Tiny", "")
                End If

                ' Only one mount icon survives: a later match among gimbal, fixed and turret
                ' replaces an earlier one.
                If item_raw.Contains("_GIMBAL") Or item_raw.Contains("_Gimbal") Then
                    item_raw = Replace(Replace(item_raw, "_GIMBAL", ""), "_Gimbal", "")
                    MD_PIC_Aim_V.Image = My.Resources.Resources.Module_Gimballed
                End If

                ' Trace: PULSELASER_FIXED_MEDIUM has already lost _MEDIUM, which put the medium
                ' label into modifier, and here it becomes PULSELASER with the fixed icon.
                If item_raw.Contains("_FIXED") Or item_raw.Contains("_Fixed") Then
                    item_raw = Replace(Replace(item_raw, "_FIXED", ""), "_Fixed", "")
                    MD_PIC_Aim_V.Image = My.Resources.Resources.Module_Fixed
                End If

                If item_raw.Contains("_TURRET") Or item_raw.Contains("_Turret") Then
                    item_raw = Replace(Replace(item_raw, "_TURRET", ""), "_Turret", "")
                    MD_PIC_Aim_V.Image = My.Resources.Resources.Module_Turret
                End If

                ' Select proper image based on the module info
                If item_raw.Contains("LASER") Or item_raw.Contains("Laser") Then MD_PIC_Type_V.Image = My.Resources.Resources.Module_Thermal
                ' The laser check runs first, then these two, and each match overwrites the image,
                ' so the last matching group wins. A name holding both GUN and MISSILE gets the
                ' explosive icon, while PULSELASER from the trace above keeps the thermal icon.
                If item_raw.Contains("CANNON") Or item_raw.Contains("PLASMA") Or item_raw.Contains("GUN") Or item_raw.Contains("Cannon") Or item_raw.Contains("Plasma") Or item_raw.Contains("Gun") Then MD_PIC_Type_V.Image = My.Resources.Resources.Module_Kinetic
                If item_raw.Contains("MISSILE") Or item_raw.Contains("MINE") Or item_raw.Contains("TORPEDO") Or item_raw.Contains("SINK") Or item_raw.Contains("Missile") Or item_raw.Contains("Mine") Or item_raw.Contains("Torpedo") Or item_raw.Contains("Sink") Then MD_PIC_Type_V.Image = My.Resources.Resources.Module_Explosive

                ' The casing searched for follows ItemUpperCased, so the suffix must be in that casing. An
                ' upper-cased item must carry "_SIZE" and any other must carry "_Size".
                If item_raw.Contains("_SIZE") Or item_raw.Contains("_Size") Then
                    ' rPos is the 1-based position of the underscore. For CargoRack_Size4_Class1,
                    ' left after Int_ is stripped, rPos is 10 and the character at 15 is 4. The
                    ' name is then cut to CargoRack, which drops _Class1 as well.
                    Dim rPos As Integer
                    If ItemUpperCased Then
                        rPos = InStr(item_raw, "_SIZE")
                    Else
                        rPos = InStr(item_raw, "_Size")
                    End If

                    ' Reads exactly one character, so the size must be a single digit; a non-digit
                    ' there makes CInt throw.
                    Dim itemsize = CInt(Mid(item_raw, rPos + 5, 1))
                    item_raw = Strings.Left(item_raw, rPos - 1)
                    If item_raw.Contains("CARGO") Or item_raw.Contains("Cargo") Then
                        ' For cargo, the figure is derived from size as 2 ^ size and replaces the
                        ' value read from AmmoInClip: size 4 gives 16. The Double result is
                        ' converted implicitly to Integer.
                        AmmoInClip = 2 ^ itemsize
                    End If
                End If

                ' Names flagged by ItemUpperCased are shown as the upper-cased raw text. All others go
                ' through CorrectModString.
                If ItemUpperCased Then
                    FindMD_Name(0).Text = modifier & item_raw
                Else
                    FindMD_Name(0).Text = modifier & MD_VELRELIN_Functions.CorrectModString(item_raw)
                End If
                FindMD_Name(0).Visible = True

                ' AmmoInClip doubles as the cabin count for passenger modules and the capacity for
                ' cargo. Zero or less hides both this label and the storage label. These name
                ' checks use item_raw after the size part is cut, so the words must appear before
                ' it.
                If AmmoInClip > 0 Then
                    If item_raw.Contains("PASSENGER") Or item_raw.Contains("Passenger") Then
                        FindMD_Mag(0).Text = CL_Cabins & ": " & Format(AmmoInClip, "#,##0")
                    ElseIf item_raw.Contains("CARGO") Or item_raw.Contains("Cargo") Then
                        ' Capacity is joined without a number format, unlike the other two
                        ' figures, so a large value shows no group separators.
                        FindMD_Mag(0).Text = CL_Capacity & ": " & AmmoInClip
                    Else
                        FindMD_Mag(0).Text = CL_Magazine & ": " & Format(AmmoInClip, "#,##0")
                    End If
                    FindMD_Mag(0).ForeColor = Color.Silver
                    FindMD_Mag(0).Visible = True
                    ' The storage figure is only considered when the magazine figure is positive.
                    If AmmoInHopper > 0 Then
                        FindMD_Storage(0).Text = CL_Storage & ": " + Format(AmmoInHopper, "#,##0")
                        FindMD_Storage(0).ForeColor = Color.Silver
                        FindMD_Storage(0).Visible = True
                    Else
                        FindMD_Storage(0).Visible = False
                    End If
                Else
                    FindMD_Mag(0).Visible = False
                    FindMD_Storage(0).Visible = False
                End If

                ' Health is a fraction, so 0.87654 shows as 87.65 %.
                FindMD_Health(0).Text = Round(Module_Health * 100, 2) & " %"
                ' The bands are half-open and run from exactly 1 down to [0, 0.2); 0.87654 falls
                ' in [0.8, 1) and gets GreenYellow. A value above 1 or below 0 matches no band and
                ' keeps the colour from an earlier call.
                If Module_Health = 1 Then FindMD_Health(0).ForeColor = Color.Lime
                If Module_Health < 1 And Module_Health >= 0.8 Then FindMD_Health(0).ForeColor = Color.GreenYellow
                If Module_Health < 0.8 And Module_Health >= 0.6 Then FindMD_Health(0).ForeColor = Color.Yellow
                If Module_Health < 0.6 And Module_Health >= 0.4 Then FindMD_Health(0).ForeColor = Color.Gold
                If Module_Health < 0.4 And Module_Health >= 0.2 Then FindMD_Health(0).ForeColor = Color.Coral
                If Module_Health < 0.2 And Module_Health >= 0 Then FindMD_Health(0).ForeColor = Color.Red
                FindMD_Health(0).Visible = True

                ' Priority is shown as read, with no range check.
                FindMD_Priority(0).Text = CL_Priority & ": " & Priority
                FindMD_Priority(0).ForeColor = Color.GreenYellow
                FindMD_Priority(0).Visible = True

                If Module_On Then
                    FindMD_Active(0).Text = CL_Active
                    FindMD_Active(0).ForeColor = Color.LimeGreen
                Else
                    FindMD_Active(0).Text = CL_Inactive
                    FindMD_Active(0).ForeColor = Color.Salmon
                End If
                FindMD_Active(0).Visible = True

                '' Hides the image if no image is present
                If IsNothing(MD_PIC_Type_V.Image) Then MD_PIC_Type_V.Visible = False Else MD_PIC_Type_V.Visible = True
                ' Both images were cleared at the start of the pass, so a box is shown only if an
                ' icon check above matched this item.
                If IsNothing(MD_PIC_Aim_V.Image) Then MD_PIC_Aim_V.Visible = False Else MD_PIC_Aim_V.Visible = True


                ' When engineering data is present it fills the header labels and the modifier
                ' rows. Otherwise the effect label shows the no-experimental text and everything
                ' else is hidden.
                If Not IsNothing(Ar_Engineering) Then

                    ' Engineer, blueprint and effect texts are upper-cased for display.
                    Dim EE_Engineer As String = UCase(Ar_Engineering("Engineer"))
                    Dim EE_EngineerID As Decimal = Ar_Engineering("EngineerID")
                    Dim EE_BlueprintID As Decimal = Ar_Engineering("BlueprintID")
                    Dim EE_Blueprintname As String = UCase(Ar_Engineering("BlueprintName"))
                    Dim EE_Level As Integer = Ar_Engineering("Level")
                    Dim EE_Quality As Decimal = Ar_Engineering("Quality")
                    Dim EE_ExperimentalEffect As String = UCase(Ar_Engineering("ExperimentalEffect"))
                    Dim EE_ExperimentalEffectL As String = UCase(Ar_Engineering("ExperimentalEffect_Localised"))
                    ' May be Nothing or empty; both cases lead to the branch that hides all
                    ' modifier rows.
                    Dim EE_Modifiers As Object = Ar_Engineering("Modifiers")

                    ' An empty localised effect name is replaced by the no-experimental text, so
                    ' the label is never blank. VB's = also treats Nothing as equal to the empty
                    ' string here.
                    If EE_ExperimentalEffectL = "" Then EE_ExperimentalEffectL = CL_NoExperimental

                    FindMD_EEName(0).Text = EE_ExperimentalEffectL
                    FindMD_EEName(0).Visible = True
                    FindMD_EEEngineer(0).Text = EE_Engineer
                    FindMD_EEEngineer(0).ForeColor = Color.LightSteelBlue
                    FindMD_EEEngineer(0).Visible = True
                    ' Underscores become spaces, so a blueprint name such as LIGHT_WEIGHT shows as
                    ' LIGHT WEIGHT.
                    FindMD_EEBlueprint(0).Text = Replace(EE_Blueprintname, "_", " ")
                    FindMD_EEBlueprint(0).ForeColor = Color.LightSkyBlue
                    FindMD_EEBlueprint(0).Visible = True
                    ' Quality is a fraction like health: 0.5 shows as 50 %.
                    FindMD_EEQuality(0).Text = CL_Quality & ": " & Round(EE_Quality * 100, 2) & " %"
                    FindMD_EEQuality(0).ForeColor = Color.LightSteelBlue
                    FindMD_EEQuality(0).Visible = True
                    FindMD_EELevel(0).Text = CL_Level & ": " & EE_Level
                    FindMD_EELevel(0).ForeColor = Color.LightSkyBlue
                    FindMD_EELevel(0).Visible = True

                    ' The list is used late-bound through Object, so count resolves at run time
                    ' and each element must support lookup by the string keys read below.
                    If Not IsNothing(EE_Modifiers) AndAlso EE_Modifiers.count > 0 Then
                        For m As Integer = 0 To EE_Modifiers.count - 1
                            Dim EE_Modifiers_label As String = EE_Modifiers(m)("Label")
                            Dim EE_Modifiers_value As Decimal = EE_Modifiers(m)("Value")
                            Dim EE_Modifiers_ovalue As Decimal = EE_Modifiers(m)("OriginalValue")
                            Dim EE_Modifiers_less As Boolean = EE_Modifiers(m)("LessIsGood")
                            Dim EE_Modifiers_final As Double

                            ' With an original value of zero no ratio can be formed, so the raw
                            ' value is shown, rounded to one decimal, with a % sign instead of a
                            ' change.
                            If EE_Modifiers_ovalue = 0 Then
                                EE_Modifiers_final = Round(EE_Modifiers_value, 1)
                            Else
                                ' Percentage change from the original value: Value 120 and
                                ' OriginalValue 100 give 120 / 100 * 100 = 120.0, minus 100 = +20
                                ' %. Rounding to one decimal happens before the subtraction.
                                EE_Modifiers_final = Round(EE_Modifiers_value / EE_Modifiers_ovalue * 100, 1) - 100
                            End If

                            ' Changes beyond ±100 % drop the decimal: Value 350.44 over 100 gives
                            ' 350.4 - 100 = 250.4, shown as 250.
                            If EE_Modifiers_final > 100 Or EE_Modifiers_final < -100 Then EE_Modifiers_final = Round(EE_Modifiers_final, 0)

                            ' Index m selects the row, with 0 to 7 mapping to Mod1 to Mod8.
                            ' Entries from index 8 on are read but shown nowhere. The eight blocks
                            ' differ only in the controls they write.
                            If m = 0 Then
                                ' Only positive values get a plus sign; zero shows as 0 %.
                                If EE_Modifiers_final > 0 Then FindMD_Mod1Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod1Value(0).Text = EE_Modifiers_final & " %"
                                ' LessIsGood flips the colour meaning: a drop is green when less
                                ' is good, and a rise is green otherwise. Zero falls into the rise
                                ' branch, so it shows Coral when less is good and LawnGreen
                                ' otherwise.
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod1Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod1Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod1Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod1Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod1Value(0).Visible = True
                                ' Labels pass through CorrectModString before display, in the same
                                ' way as item names that are not upper-cased.
                                FindMD_Mod1Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod1Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod1Name(0).Visible = True
                            End If

                            ' Same sign, colour and label rules as the first block, written to the
                            ' Mod2 controls.
                            If m = 1 Then
                                If EE_Modifiers_final > 0 Then FindMD_Mod2Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod2Value(0).Text = EE_Modifiers_final & " %"
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod2Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod2Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod2Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod2Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod2Value(0).Visible = True
                                FindMD_Mod2Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod2Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod2Name(0).Visible = True
                            End If

                            If m = 2 Then
                                If EE_Modifiers_final > 0 Then FindMD_Mod3Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod3Value(0).Text = EE_Modifiers_final & " %"
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod3Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod3Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod3Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod3Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod3Value(0).Visible = True
                                FindMD_Mod3Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod3Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod3Name(0).Visible = True
                            End If

                            If m = 3 Then
                                If EE_Modifiers_final > 0 Then FindMD_Mod4Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod4Value(0).Text = EE_Modifiers_final & " %"
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod4Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod4Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod4Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod4Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod4Value(0).Visible = True
                                FindMD_Mod4Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod4Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod4Name(0).Visible = True
                            End If

                            If m = 4 Then
                                If EE_Modifiers_final > 0 Then FindMD_Mod5Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod5Value(0).Text = EE_Modifiers_final & " %"
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod5Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod5Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod5Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod5Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod5Value(0).Visible = True
                                FindMD_Mod5Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod5Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod5Name(0).Visible = True
                            End If

                            If m = 5 Then
                                If EE_Modifiers_final > 0 Then FindMD_Mod6Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod6Value(0).Text = EE_Modifiers_final & " %"
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod6Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod6Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod6Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod6Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod6Value(0).Visible = True
                                FindMD_Mod6Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod6Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod6Name(0).Visible = True
                            End If

                            If m = 6 Then
                                If EE_Modifiers_final > 0 Then FindMD_Mod7Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod7Value(0).Text = EE_Modifiers_final & " %"
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod7Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod7Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod7Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod7Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod7Value(0).Visible = True
                                FindMD_Mod7Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod7Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod7Name(0).Visible = True
                            End If


                            If m = 7 Then
                                If EE_Modifiers_final > 0 Then FindMD_Mod8Value(0).Text = "+" & EE_Modifiers_final & " %" Else FindMD_Mod8Value(0).Text = EE_Modifiers_final & " %"
                                If EE_Modifiers_less Then
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod8Value(0).ForeColor = Color.LawnGreen
                                    Else
                                        FindMD_Mod8Value(0).ForeColor = Color.Coral
                                    End If
                                Else
                                    If EE_Modifiers_final < 0 Then
                                        FindMD_Mod8Value(0).ForeColor = Color.Coral
                                    Else
                                        FindMD_Mod8Value(0).ForeColor = Color.LawnGreen
                                    End If
                                End If
                                FindMD_Mod8Value(0).Visible = True
                                FindMD_Mod8Name(0).Text = MD_VELRELIN_Functions.CorrectModString(EE_Modifiers_label)
                                FindMD_Mod8Name(0).ForeColor = Color.Aquamarine
                                FindMD_Mod8Name(0).Visible = True
                            End If

                        Next
                        ' After filling, the rows past the modifier count are hidden so nothing
                        ' from a previous module shows through. A list with eight or more entries
                        ' matches none of these blocks, so no rows are hidden here.
                        If EE_Modifiers.count = 1 Then
                            FindMD_Mod2Value(0).Visible = False
                            FindMD_Mod2Name(0).Visible = False
                            FindMD_Mod3Value(0).Visible = False
                            FindMD_Mod3Name(0).Visible = False
                            FindMD_Mod4Value(0).Visible = False
                            FindMD_Mod4Name(0).Visible = False
                            FindMD_Mod5Value(0).Visible = False
                            FindMD_Mod5Name(0).Visible = False
                            FindMD_Mod6Value(0).Visible = False
                            FindMD_Mod6Name(0).Visible = False
                            FindMD_Mod7Value(0).Visible = False
                            FindMD_Mod7Name(0).Visible = False
                            FindMD_Mod8Value(0).Visible = False
                            FindMD_Mod8Name(0).Visible = False
                        End If
                        If EE_Modifiers.count = 2 Then
                            FindMD_Mod3Value(0).Visible = False
                            FindMD_Mod3Name(0).Visible = False
                            FindMD_Mod4Value(0).Visible = False
                            FindMD_Mod4Name(0).Visible = False
                            FindMD_Mod5Value(0).Visible = False
                            FindMD_Mod5Name(0).Visible = False
                            FindMD_Mod6Value(0).Visible = False
                            FindMD_Mod6Name(0).Visible = False
                            FindMD_Mod7Value(0).Visible = False
                            FindMD_Mod7Name(0).Visible = False
                            FindMD_Mod8Value(0).Visible = False
                            FindMD_Mod8Name(0).Visible = False
                        End If
                        If EE_Modifiers.count = 3 Then
                            FindMD_Mod4Value(0).Visible = False
                            FindMD_Mod4Name(0).Visible = False
                            FindMD_Mod5Value(0).Visible = False
                            FindMD_Mod5Name(0).Visible = False
                            FindMD_Mod6Value(0).Visible = False
                            FindMD_Mod6Name(0).Visible = False
                            FindMD_Mod7Value(0).Visible = False
                            FindMD_Mod7Name(0).Visible = False
                            FindMD_Mod8Value(0).Visible = False
                            FindMD_Mod8Name(0).Visible = False
                        End If
                        If EE_Modifiers.count = 4 Then
                            FindMD_Mod5Value(0).Visible = False
                            FindMD_Mod5Name(0).Visible = False
                            FindMD_Mod6Value(0).Visible = False
                            FindMD_Mod6Name(0).Visible = False
                            FindMD_Mod7Value(0).Visible = False
                            FindMD_Mod7Name(0).Visible = False
                            FindMD_Mod8Value(0).Visible = False
                            FindMD_Mod8Name(0).Visible = False
                        End If
                        If EE_Modifiers.count = 5 Then
                            FindMD_Mod6Value(0).Visible = False
                            FindMD_Mod6Name(0).Visible = False
                            FindMD_Mod7Value(0).Visible = False
                            FindMD_Mod7Name(0).Visible = False
                            FindMD_Mod8Value(0).Visible = False
                            FindMD_Mod8Name(0).Visible = False
                        End If
                        If EE_Modifiers.count = 6 Then
                            FindMD_Mod7Value(0).Visible = False
                            FindMD_Mod7Name(0).Visible = False
                            FindMD_Mod8Value(0).Visible = False
                            FindMD_Mod8Name(0).Visible = False
                        End If
                        If EE_Modifiers.count = 7 Then
                            FindMD_Mod8Value(0).Visible = False
                            FindMD_Mod8Name(0).Visible = False
                        End If

                    Else
                        ' No modifiers
                        FindMD_Mod1Value(0).Visible = False
                        ' Reached when the module is engineered but its modifier list is Nothing
                        ' or empty. The header labels set above stay visible.
                        FindMD_Mod1Name(0).Visible = False
                        FindMD_Mod2Value(0).Visible = False
                        FindMD_Mod2Name(0).Visible = False
                        FindMD_Mod3Value(0).Visible = False
                        FindMD_Mod3Name(0).Visible = False
                        FindMD_Mod4Value(0).Visible = False
                        FindMD_Mod4Name(0).Visible = False
                        FindMD_Mod5Value(0).Visible = False
                        FindMD_Mod5Name(0).Visible = False
                        FindMD_Mod6Value(0).Visible = False
                        FindMD_Mod6Name(0).Visible = False
                        FindMD_Mod7Value(0).Visible = False
                        FindMD_Mod7Name(0).Visible = False
                        FindMD_Mod8Value(0).Visible = False
                        FindMD_Mod8Name(0).Visible = False
                    End If
                Else
                    ' No engineering or experimental effects active
                    FindMD_EEName(0).Text = CL_NoExperimental
                    ' The effect label stays visible with the no-experimental text, giving
                    ' unengineered modules a marker, while the other engineering labels and all
                    ' modifier rows are hidden.
                    FindMD_EEName(0).Visible = True
                    FindMD_EEEngineer(0).Visible = False
                    FindMD_EEBlueprint(0).Visible = False
                    FindMD_EEQuality(0).Visible = False
                    FindMD_EELevel(0).Visible = False
                    FindMD_Mod1Value(0).Visible = False
                    FindMD_Mod1Name(0).Visible = False
                    FindMD_Mod2Value(0).Visible = False
                    FindMD_Mod2Name(0).Visible = False
                    FindMD_Mod3Value(0).Visible = False
                    FindMD_Mod3Name(0).Visible = False
                    FindMD_Mod4Value(0).Visible = False
                    FindMD_Mod4Name(0).Visible = False
                    FindMD_Mod5Value(0).Visible = False
                    FindMD_Mod5Name(0).Visible = False
                    FindMD_Mod6Value(0).Visible = False
                    FindMD_Mod6Name(0).Visible = False
                    FindMD_Mod7Value(0).Visible = False
                    FindMD_Mod7Name(0).Visible = False
                    FindMD_Mod8Value(0).Visible = False
                    FindMD_Mod8Name(0).Visible = False
                End If
            Else
                ' No module at this number, so every control of the row is hidden. Colours and
                ' texts are left as they were and are rewritten when a module next lands in the
                ' row.
                FindMD_Back(0).Visible = False
                FindMD_Type(0).Visible = False
                FindMD_Name(0).Visible = False
                FindMD_Mag(0).Visible = False
                FindMD_Storage(0).Visible = False
                FindMD_Health(0).Visible = False
                FindMD_Priority(0).Visible = False
                FindMD_Active(0).Visible = False
                FindMD_PIC_Type(0).Visible = False
                FindMD_PIC_Aim(0).Visible = False
                FindMD_EEName(0).Visible = False
                FindMD_EEEngineer(0).Visible = False
                FindMD_EEBlueprint(0).Visible = False
                FindMD_EEQuality(0).Visible = False
                FindMD_EELevel(0).Visible = False
                FindMD_Mod1Value(0).Visible = False
                FindMD_Mod1Name(0).Visible = False
                FindMD_Mod2Value(0).Visible = False
                FindMD_Mod2Name(0).Visible = False
                FindMD_Mod3Value(0).Visible = False
                FindMD_Mod3Name(0).Visible = False
                FindMD_Mod4Value(0).Visible = False
                FindMD_Mod4Name(0).Visible = False
                FindMD_Mod5Value(0).Visible = False
                FindMD_Mod5Name(0).Visible = False
                FindMD_Mod6Value(0).Visible = False
                FindMD_Mod6Name(0).Visible = False
                FindMD_Mod7Value(0).Visible = False
                FindMD_Mod7Name(0).Visible = False
                FindMD_Mod8Value(0).Visible = False
                FindMD_Mod8Name(0).Visible = False
            End If

        Next

        ' Repaints the summary panel once, after all four rows are updated, rather than after each
        ' control change.
        Panel_ShipSummary.Refresh()

    End Sub

End Class
