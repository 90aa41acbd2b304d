Imports System.IO
Imports System.Management

Partial Public Class Panel_Summary
    Inherits Form


#Region "Data Fills"

#Region "Local Location and Exploration Settings"

    ''' <summary>
    ''' Fills the visible rows of the locations block from Ar_Summary, starting at the scroll
    ''' offset. Column 1 of Ar_Summary gives each entry's kind: 1 = Ar_DBRegMarkets, 2 = Ar_DBStore,
    ''' 3 = Ar_CartoBodies, 4 = Ar_DBURegMarkets. Column 2 gives the row of that array. The same
    ''' controls are reused as the list scrolls, so every row is reset before it is filled. Screen
    ''' rows 1 to 5 must each have all twelve text controls, a picture and nine service icons,
    ''' because a missing control makes the (0) lookups throw.
    ''' </summary>
    Public Sub Fill_SystemLocationsBlock()

        'Variables
        Dim DInvariant As Date = DateTime.UtcNow.AddYears(1286)
        ' CurrentGmeDate1 is the OLE Automation day number of UTC now moved forward 1286 years,
        ' and Fix drops the time of day. The update and visit ages below subtract stored dates
        ' from it. Those stored values must be on the same shifted day scale, or every entry shows
        ' as far too old or brand new.
        Dim CurrentGmeDate1 As Long = CType(Fix(DInvariant.ToOADate), Long)

        ' These prefixes plus the screen row number, 1 to 5, must match control names on the form.
        Dim LocNameV As String = "Value_LocationName"
        ' The type line of a row gets Ar_DBType text for kinds 1 and 4, LocationTypes text for
        ' kind 2 and the raw body type text for kind 3. Only body rows change its back colour,
        ' which is why the reset below covers it too.
        Dim LocTypeV As String = "Value_LocationType"
        ' D1 is the distance line in every kind, in light seconds with the entry-point wording.
        ' Kinds 1 to 3 always show a rounded number. A kind 4 row with column 5 equal to 0 shows
        ' an unknown distance instead.
        Dim LocData1 As String = "Value_Data1Loc"
        ' D2 shows the allegiance for kinds 1 and 4, the stored column 14 text for kind 2 and the
        ' diameter in kilometres for kind 3.
        Dim LocData2 As String = "Value_Data2Loc"
        ' D3 shows the government for kinds 1 and 4, is hidden for kind 2 and shows the mass in
        ' earth masses for kind 3.
        Dim LocData3 As String = "Value_Data3Loc"
        ' D4 shows the faction for kinds 1 and 4, is hidden for kind 2 and shows surface gravity
        ' in G for kind 3.
        Dim LocData4 As String = "Value_Data4Loc"
        ' D5 shows the faction state for kinds 1 and 4, is hidden for kind 2 and shows the
        ' landable text for kind 3.
        Dim LocData5 As String = "Value_Data5Loc"
        ' D6 shows the economy for kinds 1 and 4, space based or planet based for kind 2, and
        ' column 6 of the body for kind 3.
        Dim LocData6 As String = "Value_Data6Loc"
        ' D7 shows the update date for kind 1, the recorded date for kind 2, the atmosphere for
        ' kind 3 and CL_UR for kind 4.
        Dim LocData7 As String = "Value_Data7Loc"
        ' D8 shows the last visit date for kinds 1 and 2, the pressure in atmospheres for kind 3
        ' and a no-visits text for kind 4.
        Dim LocData8 As String = "Value_Data8Loc"
        ' D9 shows the visit count for kinds 1 and 2 and the temperature for kind 3, and is hidden
        ' for kind 4.
        Dim LocData9 As String = "Value_Data9Loc"
        ' D10 is hidden for every kind except 3, where it shows the volcanism text.
        Dim LocData10 As String = "Value_Data10Loc"

        ' PICArray1 holds one picture per screen row. PICArray2 to PICArray6 hold the nine service
        ' icons of rows 1 to 5, in that order.
        Dim PICArray1() As PictureBox = New PictureBox() {Value_LocationPic1, Value_LocationPic2, Value_LocationPic3, Value_LocationPic4, Value_LocationPic5}
        ' The fill code picks among the five service arrays by Var1 - ValueHolder: 3 selects
        ' PICArray2, and each higher value selects the next array, up to 7 for PICArray6.
        Dim PICArray2() As PictureBox = New PictureBox() {PIC1_Service1, PIC1_Service2, PIC1_Service3, PIC1_Service4, PIC1_Service5, PIC1_Service6, PIC1_Service7, PIC1_Service8, PIC1_Service9}
        ' Used when Var1 - ValueHolder is 4, which is screen row 2.
        Dim PICArray3() As PictureBox = New PictureBox() {PIC2_Service1, PIC2_Service2, PIC2_Service3, PIC2_Service4, PIC2_Service5, PIC2_Service6, PIC2_Service7, PIC2_Service8, PIC2_Service9}
        ' Used when Var1 - ValueHolder is 5, which is screen row 3.
        Dim PICArray4() As PictureBox = New PictureBox() {PIC3_Service1, PIC3_Service2, PIC3_Service3, PIC3_Service4, PIC3_Service5, PIC3_Service6, PIC3_Service7, PIC3_Service8, PIC3_Service9}
        ' Used when Var1 - ValueHolder is 6, screen row 4. This array is only reached when
        ' AzCanShow is at least 4.
        Dim PICArray5() As PictureBox = New PictureBox() {PIC4_Service1, PIC4_Service2, PIC4_Service3, PIC4_Service4, PIC4_Service5, PIC4_Service6, PIC4_Service7, PIC4_Service8, PIC4_Service9}
        ' Used when Var1 - ValueHolder is 7, screen row 5. This array is only reached when
        ' AzCanShow is 5, so neither panel flag may be set.
        Dim PICArray6() As PictureBox = New PictureBox() {PIC5_Service1, PIC5_Service2, PIC5_Service3, PIC5_Service4, PIC5_Service5, PIC5_Service6, PIC5_Service7, PIC5_Service8, PIC5_Service9}

        ' ValueHolder is the scroll offset, which is how many summary entries are skipped before
        ' screen row 1.
        Dim ValueHolder As Integer = SLB_ScrollBar.Value
        ' AzCanShow is the number of screen rows filled: 3 when StarSystemOpen and
        ' SystemSummaryOpen are both true, 4 when one is, 5 when neither is. Rows above that count
        ' are not touched by this call and keep whatever they showed before.
        AzCanShow = 0

        ' Each of the two open panels takes one row away from the block. Three rows is therefore
        ' the smallest count this method fills.
        If StarSystemOpen = True And SystemSummaryOpen = True Then
            ' Both flags set leaves room for screen rows 1 to 3 only.
            AzCanShow = 3
        ElseIf StarSystemOpen = True Or SystemSummaryOpen = True Then
            ' The both-true case was taken above, so this branch means exactly one of the two
            ' flags is set.
            AzCanShow = 4
        Else
            ' Neither flag set gives all five screen rows.
            AzCanShow = 5
        End If

        ' This is the last Ar_Summary index shown, and summary entries are read from index 3
        ' upward. For example, with ValueHolder = 4 and AzCanShow = 3 the loop covers indexes 7 to
        ' 9. Var1 - ValueHolder - 2 maps those to screen rows 1 to 3.
        Dim VariableUI As Integer = AzCanShow + ValueHolder + 2

        ' Var1 is the Ar_Summary index, starting at 3 + ValueHolder. For example, with ValueHolder
        ' = 0 and AzCanShow = 5 it runs from 3 to 7. If AzSummary is 4, indexes 5 to 7 take the
        ' Else branch at the bottom and blank screen rows 3 to 5.
        For Var1 = 3 + ValueHolder To VariableUI
            'Clear
            Dim ControlLName() As Control = Me.Controls.Find(LocNameV & (Var1 - ValueHolder - 2), True)
            ' The name suffix is the screen row, never the Ar_Summary index. Screen row 1
            ' therefore always uses the controls ending in 1, whichever entry it shows.
            Dim ControlLType() As Control = Me.Controls.Find(LocTypeV & (Var1 - ValueHolder - 2), True)
            Dim ControlD1() As Control = Me.Controls.Find(LocData1 & (Var1 - ValueHolder - 2), True)
            Dim ControlD2() As Control = Me.Controls.Find(LocData2 & (Var1 - ValueHolder - 2), True)
            Dim ControlD3() As Control = Me.Controls.Find(LocData3 & (Var1 - ValueHolder - 2), True)
            Dim ControlD4() As Control = Me.Controls.Find(LocData4 & (Var1 - ValueHolder - 2), True)
            Dim ControlD5() As Control = Me.Controls.Find(LocData5 & (Var1 - ValueHolder - 2), True)
            Dim ControlD6() As Control = Me.Controls.Find(LocData6 & (Var1 - ValueHolder - 2), True)
            Dim ControlD7() As Control = Me.Controls.Find(LocData7 & (Var1 - ValueHolder - 2), True)
            Dim ControlD8() As Control = Me.Controls.Find(LocData8 & (Var1 - ValueHolder - 2), True)
            Dim ControlD9() As Control = Me.Controls.Find(LocData9 & (Var1 - ValueHolder - 2), True)
            ' All twelve lookups run before the Var1 <= AzSummary test. Both the filled path and
            ' the blanking path can then use the same control arrays.
            Dim ControlD10() As Control = Me.Controls.Find(LocData10 & (Var1 - ValueHolder - 2), True)

            ' TempB0 is a scratch variable reused for every image in the row. Service icons are
            ' assigned from My.Resources as they are, while pictures loaded from files are copied
            ' into a new Bitmap before assignment.
            Dim TempB0 As Bitmap = Nothing

            ' Every text starts in VELRELIN_Color because the branches below only override some
            ' colours. Without this reset, a gold name or a red allegiance would stay on the
            ' control after scrolling to another entry.
            ControlLName(0).ForeColor = VELRELIN_Color

            ' The type gets the same reset. Kind 4 can paint it gold, and without this reset a
            ' later kind 1 entry in the same slot would inherit that colour.
            ControlLType(0).ForeColor = VELRELIN_Color

            ' Some branches below set text without a colour, such as a blank landable line or a
            ' blank temperature. They rely on this reset to show VELRELIN_Color.
            ControlD1(0).ForeColor = VELRELIN_Color
            ControlD2(0).ForeColor = VELRELIN_Color
            ControlD3(0).ForeColor = VELRELIN_Color
            ControlD4(0).ForeColor = VELRELIN_Color
            ControlD5(0).ForeColor = VELRELIN_Color
            ControlD6(0).ForeColor = VELRELIN_Color
            ControlD7(0).ForeColor = VELRELIN_Color
            ControlD8(0).ForeColor = VELRELIN_Color
            ControlD9(0).ForeColor = VELRELIN_Color
            ControlD10(0).ForeColor = VELRELIN_Color

            'Reset Back
            ControlLName(0).BackColor = VELRELIN_Color_Dark
            ' Only the name and type back colours are reset, because body rows paint just these
            ' two orange. The back colours of D1 to D10 are never changed anywhere in this method.
            ControlLType(0).BackColor = VELRELIN_Color_Dark

            'If Passes summary limit - nothing to fill
            If Var1 <= AzSummary Then

                ' Column 2 of Ar_Summary is read once here as the row index into the array that
                ' column 1 selects. The Ar_DBURegMarkets service icons further down also use this
                ' value.
                Dim LRMarketIndex As Integer = Ar_Summary(Var1, 2)

                'IF DMA
                If Ar_Summary(Var1, 1) = 1 Then

                    ' A nonzero column 20 shows the name and type in gold.
                    If Ar_DBRegMarkets(LRMarketIndex, 20) <> 0 Then
                        ' Gold is set before the text. If the next entry shown in this slot has
                        ' column 20 equal to 0, the reset at the top of the row clears the gold
                        ' again.
                        ControlLName(0).ForeColor = Color.Gold
                        ControlLType(0).ForeColor = Color.Gold
                    End If

                    ' Column 2 is the station name. The same value is passed to GetLVisitLoc
                    ' together with column 4 further down.
                    ControlLName(0).Text = Ar_DBRegMarkets(LRMarketIndex, 2)
                    ControlLName(0).Visible = True

                    ' Column 12 is the station type code. It indexes Ar_DBType here and also names
                    ' the GFX\Stations picture file at the end of this branch.
                    ControlLType(0).Text = Ar_DBType(Ar_DBRegMarkets(LRMarketIndex, 12), 2)
                    ControlLType(0).Visible = True

                    ' Math.Round without a mode rounds halves to even. For example, 1234.5 ls
                    ' shows as "1,234" and 1235.5 as "1,236".
                    ControlD1(0).Text = Format(Math.Round(Ar_DBRegMarkets(LRMarketIndex, 9), 0), "#,###,##0") + " " + CL_ls + " " + CL_EntryPoint
                    ' Cyan replaces the reset colour for every known distance, so the distance
                    ' line looks the same in all four kinds.
                    ControlD1(0).ForeColor = Color.Cyan
                    ControlD1(0).Visible = True

                    ' Allegiance codes outside 1 to 5 stay white. Codes 2, 3 and 5 show green, 4
                    ' yellow and 1 red; column 2 of Ar_DBAllegiance gives the text.
                    ControlD2(0).ForeColor = Color.White

                    ' Each allegiance code matches at most one of these three If blocks, so their
                    ' order does not change the result. For example, code 4 skips the first and
                    ' third and turns yellow.
                    If Ar_DBRegMarkets(LRMarketIndex, 6) = 2 Or Ar_DBRegMarkets(LRMarketIndex, 6) = 3 Or Ar_DBRegMarkets(LRMarketIndex, 6) = 5 Then
                        ControlD2(0).ForeColor = Color.LimeGreen
                    End If

                    If Ar_DBRegMarkets(LRMarketIndex, 6) = 4 Then
                        ControlD2(0).ForeColor = Color.Yellow
                    End If

                    ' Code 1 is the only one shown in red.
                    If Ar_DBRegMarkets(LRMarketIndex, 6) = 1 Then
                        ControlD2(0).ForeColor = Color.Red
                    End If

                    ' Column 6 indexes Ar_DBAllegiance directly for the text, while the colour
                    ' tests above only decide how that text is painted.
                    ControlD2(0).Text = Ar_DBAllegiance(Ar_DBRegMarkets(LRMarketIndex, 6), 2) & " " & CL_Control
                    ControlD2(0).Visible = True

                    ' DBNull is replaced with an empty string in the array itself, so the test
                    ' below and every later fill see a string. An empty government then reads as
                    ' unknown, in gray.
                    If IsDBNull(Ar_DBRegMarkets(LRMarketIndex, 28)) = True Then Ar_DBRegMarkets(LRMarketIndex, 28) = ""

                    ' The DBNull replacement just above means this comparison always sees a string
                    ' for column 28.
                    If Ar_DBRegMarkets(LRMarketIndex, 28) = "" Then
                        ControlD3(0).Text = CL_Unknown + " " + CL_Government
                        ControlD3(0).ForeColor = Color.Gray
                    Else
                        ' The non-empty government text goes through CheckLang before the
                        ' CL_Government suffix is added. The faction name below does not.
                        ControlD3(0).Text = CheckLang(Ar_DBRegMarkets(LRMarketIndex, 28)) + " " + CL_Government
                        ControlD3(0).ForeColor = Color.White
                    End If
                    ControlD3(0).Visible = True

                    ' Column 26, the faction name, gets the same DBNull handling. It is shown as
                    ' stored, without CheckLang.
                    If IsDBNull(Ar_DBRegMarkets(LRMarketIndex, 26)) = True Then Ar_DBRegMarkets(LRMarketIndex, 26) = ""

                    If Ar_DBRegMarkets(LRMarketIndex, 26) = "" Then
                        ControlD4(0).Text = CL_Unknown + " " + CL_Faction
                        ControlD4(0).ForeColor = Color.Gray
                    Else
                        ' The faction name is shown alone, with no suffix word, in Wheat.
                        ControlD4(0).Text = Ar_DBRegMarkets(LRMarketIndex, 26)
                        ControlD4(0).ForeColor = Color.Wheat
                    End If
                    ControlD4(0).Visible = True

                    ' Column 27, the faction state, gets the same DBNull handling and is passed
                    ' through GetRealFactionState.
                    If IsDBNull(Ar_DBRegMarkets(LRMarketIndex, 27)) = True Then Ar_DBRegMarkets(LRMarketIndex, 27) = ""

                    If Ar_DBRegMarkets(LRMarketIndex, 27) = "" Then
                        ControlD5(0).Text = CL_Unknown
                        ControlD5(0).ForeColor = Color.Gray
                    Else
                        ' GetRealFactionState is only reached with a non-empty state. The empty
                        ' case shows just CL_Unknown, without the CL_State suffix.
                        ControlD5(0).Text = GetRealFactionState(Ar_DBRegMarkets(LRMarketIndex, 27), True) + " " + CL_State
                        ControlD5(0).ForeColor = Color.LightSteelBlue
                    End If
                    ControlD5(0).Visible = True

                    ' The colour is set before the economy test, so all three economy texts,
                    ' including the no-economy one, are light sky blue.
                    ControlD6(0).ForeColor = Color.LightSkyBlue

                    ' Column 7 is the primary economy and column 8 the secondary, with 0 meaning
                    ' none. When both are set, the text is "primary/secondary", taken from column
                    ' 2 of Ar_DBEconomy.
                    If Ar_DBRegMarkets(LRMarketIndex, 7) <> 0 Then
                        If Ar_DBRegMarkets(LRMarketIndex, 8) <> 0 Then
                            ' For example, primary 3 and secondary 5 show column 2 of Ar_DBEconomy
                            ' row 3, a slash, then column 2 of row 5.
                            ControlD6(0).Text = Ar_DBEconomy(Ar_DBRegMarkets(LRMarketIndex, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(LRMarketIndex, 8), 2)
                        Else
                            ControlD6(0).Text = Ar_DBEconomy(Ar_DBRegMarkets(LRMarketIndex, 7), 2)
                        End If
                    Else
                        ' Column 8 is only read inside the primary branch. A row with column 7
                        ' equal to 0 therefore shows the no-economy text even when column 8 is
                        ' set.
                        ControlD6(0).Text = CL_No + " " + CL_Eco
                    End If
                    ControlD6(0).Visible = True

                    ' No update date is shown when the entry has no primary economy (column 7 = 0)
                    ' or no update date (column 10 = 0). Both of these branches give the same text
                    ' and colour.
                    If Ar_DBRegMarkets(LRMarketIndex, 10) = 0 And Ar_DBRegMarkets(LRMarketIndex, 7) <> 0 Then
                        ' Case one: a primary economy exists but column 10 is 0.
                        ControlD7(0).Text = CL_No + " " + CL_UpdateReq
                        ControlD7(0).ForeColor = Color.White
                    ElseIf Ar_DBRegMarkets(LRMarketIndex, 7) = 0 Then
                        ' Case two: no primary economy. Whatever column 10 holds, the stored date
                        ' is then neither shown nor coloured.
                        ControlD7(0).Text = CL_No + " " + CL_UpdateReq
                        ControlD7(0).ForeColor = Color.White
                    Else
                        ' CStr formats the date in the current culture.
                        ControlD7(0).Text = CL_LastUpdate + " " + CStr(Date.FromOADate(CDbl(Ar_DBRegMarkets(LRMarketIndex, 10))))

                        ' The age in whole days picks the colour: under 3 lime, under 7 light
                        ' green, under 14 yellow, 14 or more dark red. For example,
                        ' CurrentGmeDate1 = 1000 and a stored 995 give 5 days, which is light
                        ' green. A stored date later than today gives a negative age and shows
                        ' lime.
                        If CurrentGmeDate1 - Ar_DBRegMarkets(LRMarketIndex, 10) < 3 Then
                            ControlD7(0).ForeColor = Color.LimeGreen

                        ElseIf CurrentGmeDate1 - Ar_DBRegMarkets(LRMarketIndex, 10) < 7 Then
                            ControlD7(0).ForeColor = Color.LightGreen

                        ElseIf CurrentGmeDate1 - Ar_DBRegMarkets(LRMarketIndex, 10) < 14 Then
                            ControlD7(0).ForeColor = Color.Yellow

                        ElseIf CurrentGmeDate1 - Ar_DBRegMarkets(LRMarketIndex, 10) >= 14 Then
                            ' This last test is the complement of the three before it, so on this
                            ' branch exactly one of the four colours is always applied.
                            ControlD7(0).ForeColor = Color.DarkRed

                        End If

                    End If
                    ControlD7(0).Visible = True

                    ' GetLVisitLoc is keyed by column 4 and the station name in column 2. Its
                    ' result is held as an Integer, so a whole day count reaches both the display
                    ' and the age bands below.
                    Dim GetDate1 As Integer = GetLVisitLoc(Ar_DBRegMarkets(LRMarketIndex, 4), Ar_DBRegMarkets(LRMarketIndex, 2))

                    ' GetDate1 is a whole day number, so FromOADate gives midnight of that day and
                    ' CStr shows the date with the culture's time part.
                    ControlD8(0).Text = CL_LastVisit + " " + CStr(Date.FromOADate(GetDate1))

                    ' These are the same age bands as the update date above.
                    If CurrentGmeDate1 - GetDate1 < 3 Then
                        ControlD8(0).ForeColor = Color.LimeGreen
                    ElseIf CurrentGmeDate1 - GetDate1 < 7 Then
                        ControlD8(0).ForeColor = Color.LightGreen
                    ElseIf CurrentGmeDate1 - GetDate1 < 14 Then
                        ControlD8(0).ForeColor = Color.Yellow
                    ElseIf CurrentGmeDate1 - GetDate1 >= 14 Then
                        ' As with the update date, the final ElseIf takes every remaining value,
                        ' so the visit line always gets one of the four colours.
                        ControlD8(0).ForeColor = Color.DarkRed
                    End If
                    ControlD8(0).Visible = True

                    ' The visit count comes straight from column 32 here, while Ar_DBStore rows
                    ' ask GetNumLocvisits.
                    ControlD9(0).Text = Ar_DBRegMarkets(LRMarketIndex, 32) & " " & CL_Visits
                    ControlD9(0).Visible = True

                    ' D10 is only used by Ar_CartoBodies rows.
                    ControlD10(0).Visible = False

                    ' Screen row 1 uses PICArray2. All nine icons are hidden first, then each
                    ' service present goes into the next free slot from the left, so the icons
                    ' never leave gaps. The nine checks can fill at most nine slots, which is
                    ' exactly the array's size. Columns 36 and 35 count for any nonzero value; the
                    ' other columns only for exactly 1.
                    If Var1 - ValueHolder = 3 Then
                        ' Every icon of the row is hidden before any is placed. A service removed
                        ' since the last fill therefore leaves no icon, and a shorter service list
                        ' leaves no trailing icons.
                        For cnt = 0 To 8
                            PICArray2(cnt).Visible = False
                        Next
                        ' Count3 is the next free slot. It is declared inside this If block, so
                        ' each filled row starts again at slot 0.
                        Dim Count3 As Integer = 0

                        ' The slot order is fixed: material broker, technology broker, broker,
                        ' black market, shipyard, outfitting, rearm, repair, refuel. For example,
                        ' a station with only columns 17 and 13 set to 1 shows the shipyard icon
                        ' in slot 0 and refuel in slot 1.
                        If Ar_DBRegMarkets(LRMarketIndex, 36) <> 0 Then
                            TempB0 = My.Resources.Service_MBroker
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            ' Every service icon gets a black background except outfitting, which
                            ' uses Silver, the same colour the shopping list gives its outfitting
                            ' entries.
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            ' SetToolTip replaces any earlier tooltip on the slot, so a slot that
                            ' showed another service on a previous fill gets the matching text.
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_MatBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 35) <> 0 Then
                            TempB0 = My.Resources.Service_TBroker
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_TechBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 31) = 1 Then
                            TempB0 = My.Resources.Service_Broker
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Broker)
                            Count3 = Count3 + 1
                        End If

                        ' Column 18 is the black market flag; like the following columns, it adds
                        ' an icon only when it is exactly 1.
                        If Ar_DBRegMarkets(LRMarketIndex, 18) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 17) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 16) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            ' Outfitting is the one service icon drawn on Silver.
                            PICArray2(Count3).BackColor = Color.Silver
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 2 uses PICArray3, with the same slot order as row 1.
                    If Var1 - ValueHolder = 4 Then
                        ' Screen row 2 repeats the hide-then-fill steps of row 1, writing to
                        ' PICArray3.
                        For cnt = 0 To 8
                            PICArray3(cnt).Visible = False
                        Next
                        ' This Count3 belongs to the row 2 block, so it starts at 0 regardless of
                        ' how many icons row 1 used.
                        Dim Count3 As Integer = 0

                        If Ar_DBRegMarkets(LRMarketIndex, 36) <> 0 Then
                            TempB0 = My.Resources.Service_MBroker
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            ' Visibility is set slot by slot. For example, after a row with four
                            ' services, only slots 0 to 3 of PICArray3 are shown and slots 4 to 8
                            ' stay hidden from the loop above.
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_MatBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 35) <> 0 Then
                            TempB0 = My.Resources.Service_TBroker
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_TechBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 31) = 1 Then
                            TempB0 = My.Resources.Service_Broker
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Broker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 18) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 17) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 16) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Silver
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 3 uses PICArray4, with the same slot order as row 1.
                    If Var1 - ValueHolder = 5 Then
                        ' Only one of the five row blocks runs per iteration, because Var1 -
                        ' ValueHolder has a single value from 3 to 7.
                        For cnt = 0 To 8
                            PICArray4(cnt).Visible = False
                        Next
                        ' Row 3's Count3 counts its own services only, from slot 0.
                        Dim Count3 As Integer = 0

                        If Ar_DBRegMarkets(LRMarketIndex, 36) <> 0 Then
                            TempB0 = My.Resources.Service_MBroker
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_MatBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 35) <> 0 Then
                            TempB0 = My.Resources.Service_TBroker
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_TechBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 31) = 1 Then
                            TempB0 = My.Resources.Service_Broker
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Broker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 18) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 17) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 16) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Silver
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 4 uses PICArray5, with the same slot order as row 1.
                    If Var1 - ValueHolder = 6 Then
                        ' With AzCanShow at 3 this block is never reached, since Var1 -
                        ' ValueHolder stops at 5.
                        For cnt = 0 To 8
                            PICArray5(cnt).Visible = False
                        Next
                        Dim Count3 As Integer = 0

                        If Ar_DBRegMarkets(LRMarketIndex, 36) <> 0 Then
                            TempB0 = My.Resources.Service_MBroker
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_MatBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 35) <> 0 Then
                            TempB0 = My.Resources.Service_TBroker
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_TechBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 31) = 1 Then
                            TempB0 = My.Resources.Service_Broker
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Broker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 18) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 17) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 16) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Silver
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 5 uses PICArray6, with the same slot order as row 1.
                    If Var1 - ValueHolder = 7 Then
                        ' This block runs only when all five screen rows are filled.
                        For cnt = 0 To 8
                            PICArray6(cnt).Visible = False
                        Next

                        ' Row 5's Count3 starts at 0 like the others.
                        Dim Count3 As Integer = 0

                        If Ar_DBRegMarkets(LRMarketIndex, 36) <> 0 Then
                            TempB0 = My.Resources.Service_MBroker
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_MatBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 35) <> 0 Then
                            TempB0 = My.Resources.Service_TBroker
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_TechBroker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 31) = 1 Then
                            TempB0 = My.Resources.Service_Broker
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Broker)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 18) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 17) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 16) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Silver
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBRegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' The station picture file is GFX\Stations\<code>.jpg, where the code is
                    ' column 12, the same code that indexes Ar_DBType above. When no such file
                    ' exists, the picture is cleared rather than left showing the previous entry's
                    ' image.
                    If IO.File.Exists(AppPath + "\GFX\Stations\" & Ar_DBRegMarkets(LRMarketIndex, 12) & ".jpg") = False Then
                        ' Var1 - 1 - ValueHolder - 2 is the screen row minus one, 0 to 4, which
                        ' matches the indexes of PICArray1.
                        PICArray1(Var1 - 1 - ValueHolder - 2).Image = Nothing
                    Else
                        ' Bitmap.FromFile keeps the file open for the life of the bitmap it
                        ' returns, so the control is given a new Bitmap copied from it.
                        TempB0 = CType(Bitmap.FromFile((AppPath + "\GFX\Stations\" & Ar_DBRegMarkets(LRMarketIndex, 12) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar)), Bitmap)
                        ' New Bitmap(TempB0) makes an in-memory copy of the same size, and the
                        ' picture box receives that copy rather than TempB0.
                        PICArray1(Var1 - 1 - ValueHolder - 2).Image = CType(New Bitmap(TempB0), Image)
                    End If

                End If

                'IF DB
                If Ar_Summary(Var1, 1) = 2 Then

                    ' Column 8 of the store row is the location name. Together with column 6 it
                    ' keys both visit lookups below.
                    ControlLName(0).Text = Ar_DBStore(Ar_Summary(Var1, 2), 8)
                    ControlLName(0).Visible = True

                    ' Column 3 indexes LocationTypes, and column 7 is the distance.
                    ControlLType(0).Text = LocationTypes(Ar_DBStore(Ar_Summary(Var1, 2), 3))
                    ControlLType(0).Visible = True

                    ' Column 7 is rounded and formatted like the market distance, so halves round
                    ' to even here as well.
                    ControlD1(0).Text = Format(Math.Round(Ar_DBStore(Ar_Summary(Var1, 2), 7), 0), "#,###,##0") + " " + CL_ls + " " + CL_EntryPoint
                    ControlD1(0).ForeColor = Color.Cyan
                    ControlD1(0).Visible = True

                    ' A DBNull in column 14 becomes an empty string in the array, and the empty
                    ' case below marks the entry as space based. Any text in that column is shown
                    ' in D2 and marks it planet based.
                    If IsDBNull(Ar_DBStore(Ar_Summary(Var1, 2), 14)) = True Then Ar_DBStore(Ar_Summary(Var1, 2), 14) = ""

                    ' Column 14 is shown as stored, in Thistle. An empty value leaves D2 visible
                    ' but blank.
                    ControlD2(0).Text = Ar_DBStore(Ar_Summary(Var1, 2), 14)
                    ControlD2(0).ForeColor = Color.Thistle
                    ControlD2(0).Visible = True

                    ' Ar_DBStore rows have no government, faction or state.
                    ControlD3(0).Visible = False
                    ControlD4(0).Visible = False
                    ControlD5(0).Visible = False

                    ' This test runs after the DBNull replacement, so it always compares a string.
                    If Ar_DBStore(Ar_Summary(Var1, 2), 14) = "" Then
                        ControlD6(0).Text = CL_SpaceBased
                    Else
                        ControlD6(0).Text = CL_PlanetBased
                    End If
                    ControlD6(0).Visible = True

                    ' The recorded date and last visit keep the VELRELIN_Color set at the top of the
                    ' row, because no age colouring applies to these rows.
                    ControlD7(0).Text = CL_Recorded + " " + CStr(Date.FromOADate(CDbl(Ar_DBStore(Ar_Summary(Var1, 2), 10))))
                    ' The recorded date is column 10 converted from an OLE Automation day number
                    ' and formatted by CStr.
                    ControlD7(0).Visible = True

                    ' Columns 6 and 8 key both the visit date lookup and the visit count lookup.
                    ControlD8(0).Text = CL_LastVisit + " " + CStr(Date.FromOADate(GetLVisitLoc(Ar_DBStore(Ar_Summary(Var1, 2), 6), Ar_DBStore(Ar_Summary(Var1, 2), 8))))
                    ControlD8(0).Visible = True

                    ' The count comes from GetNumLocvisits with the same two keys as the visit
                    ' date. The & operator turns a numeric result into text before CL_Visits is
                    ' added.
                    ControlD9(0).Text = GetNumLocvisits(Ar_DBStore(Ar_Summary(Var1, 2), 6), Ar_DBStore(Ar_Summary(Var1, 2), 8)) & " " & CL_Visits
                    ControlD9(0).Visible = True

                    ControlD10(0).Visible = False

                    ' Ar_DBStore rows have no service data, so the row's icons are only hidden.
                    If Var1 - ValueHolder = 3 Then
                        ' Each of these five tests matches at most one screen row, so only this
                        ' row's icon array is hidden.
                        For cnt = 0 To 8
                            PICArray2(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 4 Then
                        For cnt = 0 To 8
                            PICArray3(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 5 Then
                        For cnt = 0 To 8
                            PICArray4(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 6 Then
                        For cnt = 0 To 8
                            PICArray5(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 7 Then
                        For cnt = 0 To 8
                            PICArray6(cnt).Visible = False
                        Next
                    End If

                    ' Every store row shows the shared Location resource. It is assigned as
                    ' returned, not copied into a new Bitmap like the file pictures.
                    PICArray1(Var1 - 1 - ValueHolder - 2).Image = My.Resources.Location

                End If

                'IF CPB
                If Ar_Summary(Var1, 1) = 3 Then

                    ' Column 3 is the body name, which is also used for its picture file name
                    ' below.
                    ControlLName(0).Text = Ar_CartoBodies(Ar_Summary(Var1, 2), 3)
                    ControlLName(0).Visible = True

                    ' Body rows paint the name and type orange, with black name text. The reset at
                    ' the top of the row undoes this when another kind later fills the slot.
                    ControlLName(0).BackColor = Color.Orange
                    ControlLName(0).ForeColor = Color.Black

                    ' Column 7 is the body type text; an empty value selects the asteroid belt
                    ' picture below.
                    ControlLType(0).Text = Ar_CartoBodies(Ar_Summary(Var1, 2), 7)
                    ' Only the type's back colour changes here. Its text keeps the VELRELIN_Color
                    ' foreground from the reset.
                    ControlLType(0).BackColor = Color.Orange
                    ControlLType(0).Visible = True

                    ' Column 4 is the body's distance, rounded and formatted like the other kinds.
                    ControlD1(0).Text = Format(Math.Round(Ar_CartoBodies(Ar_Summary(Var1, 2), 4), 0), "#,###,##0") + " " + CL_ls + " " + CL_EntryPoint
                    ControlD1(0).ForeColor = Color.Cyan
                    ControlD1(0).Visible = True

                    ' Column 12 is doubled, rounded and divided by 1000 before display. For
                    ' example, 3,185,500 becomes 6,371,000, then shows as "6,371 KM".
                    ControlD2(0).Text = Format(Math.Round(2 * Ar_CartoBodies(Ar_Summary(Var1, 2), 12), 0) / 1000, "#,###,##0") + " KM " + CheckLang("DIAMETER")
                    ControlD2(0).ForeColor = Color.PaleTurquoise
                    ControlD2(0).Visible = True

                    ' Column 11 is rounded to two decimals before formatting. For example, 0.1234
                    ' shows as "0.12 X" followed by the translated earth-masses text.
                    ControlD3(0).Text = Format(Math.Round(Ar_CartoBodies(Ar_Summary(Var1, 2), 11), 2), "#,###,##0.00") + " X " + CheckLang("EARTH MASSES")
                    ControlD3(0).ForeColor = Color.Wheat
                    ControlD3(0).Visible = True

                    ' Column 13 holds m/s²; divided by standard gravity it is shown in G to two
                    ' decimals, for example 12.1 as "1.23"; the colour bands below use G too.
                    ControlD4(0).Text = Format(Math.Round(Ar_CartoBodies(Ar_Summary(Var1, 2), 13) / 9.80665, 2), "#,###,##0.00") + " G"
                    ' The bands test the unrounded G value, not the displayed one. For example,
                    ' 9.80 m/s² is 0.9993 G, which shows as "1.00 G" but still gets the under-1
                    ' colour.
                    If Ar_CartoBodies(Ar_Summary(Var1, 2), 13) / 9.80665 < 1 Then
                        'IF gravity is < 1, UI Color = GREEN
                        ControlD4(0).ForeColor = Color.LimeGreen
                    ElseIf Ar_CartoBodies(Ar_Summary(Var1, 2), 13) / 9.80665 < 2 Then
                        'IF gravity is < 2, UI Color = LIGHT GREEN
                        ControlD4(0).ForeColor = Color.LightGreen
                    ElseIf Ar_CartoBodies(Ar_Summary(Var1, 2), 13) / 9.80665 < 3 Then
                        'IF gravity is < 3, UI Color = YELLOW
                        ControlD4(0).ForeColor = Color.Yellow
                    ElseIf Ar_CartoBodies(Ar_Summary(Var1, 2), 13) / 9.80665 >= 3 Then
                        'IF gravity is >= 3, UI Color = RED
                        ControlD4(0).ForeColor = Color.DarkRed
                    End If
                    ControlD4(0).Visible = True


                    ' Column 15 is used as a Boolean. When it is false, the text is blanked but
                    ' the control stays visible.
                    If Ar_CartoBodies(Ar_Summary(Var1, 2), 15) Then
                        ' Column 15 is converted to Boolean, so a nonzero number or True shows the
                        ' landable text in white.
                        ControlD5(0).Text = CL_Landable
                        ControlD5(0).ForeColor = Color.White
                    Else
                        ' This blank path sets no colour, so D5 keeps the reset foreground.
                        ControlD5(0).Text = ""
                    End If
                    ControlD5(0).Visible = True

                    ' Column 6 is shown as stored in light sky blue. An empty value leaves a blank
                    ' but visible line.
                    If Ar_CartoBodies(Ar_Summary(Var1, 2), 6) = "" Then
                        ControlD6(0).Text = ""
                    Else
                        ControlD6(0).Text = Ar_CartoBodies(Ar_Summary(Var1, 2), 6)
                    End If
                    ControlD6(0).ForeColor = Color.LightSkyBlue
                    ControlD6(0).Visible = True

                    ' An empty column 8 becomes the translated no-atmosphere text. Any other value
                    ' is shown as stored.
                    If Ar_CartoBodies(Ar_Summary(Var1, 2), 8) = "" Then
                        ControlD7(0).Text = CheckLang("NO ATMOSPHERE")
                    Else
                        ControlD7(0).Text = Ar_CartoBodies(Ar_Summary(Var1, 2), 8)
                    End If
                    ControlD7(0).ForeColor = Color.YellowGreen
                    ControlD7(0).Visible = True

                    ' Column 14 holds pascals, shown in atmospheres (101325 Pa each). A value of 0
                    ' blanks the pressure line rather than showing 0.00.
                    If Ar_CartoBodies(Ar_Summary(Var1, 2), 14) = 0 Then
                        ControlD8(0).Text = ""
                    Else
                        ' For example, 202,650 Pa divided by 101,325 gives "2.00" followed by the
                        ' translated ATMOS word.
                        ControlD8(0).Text = Format(Math.Round(Ar_CartoBodies(Ar_Summary(Var1, 2), 14) / 101325, 2), "#,###,##0.00") + " " + CheckLang("ATMOS")
                    End If
                    ControlD8(0).ForeColor = Color.RoyalBlue
                    ControlD8(0).Visible = True

                    ' Column 10 is a temperature rounded to whole kelvins. A value of 0 gives a
                    ' blank line that keeps the reset foreground.
                    If Ar_CartoBodies(Ar_Summary(Var1, 2), 10) = 0 Then
                        ControlD9(0).Text = ""
                    Else
                        ' For example, 288.6 rounds to 289 and shows as "289 °K" in Snow.
                        ControlD9(0).Text = Format(Math.Round(Ar_CartoBodies(Ar_Summary(Var1, 2), 10), 0), "#,###,##0") + " " + "°K"
                        ControlD9(0).ForeColor = Color.Snow
                    End If
                    ControlD9(0).Visible = True

                    ' Column 9 is the volcanism text. An empty value gets the translated
                    ' no-volcanism wording, and this is the only kind that makes D10 visible.
                    If Ar_CartoBodies(Ar_Summary(Var1, 2), 9) = "" Then
                        ControlD10(0).Text = CheckLang("NO VOLCANISM")
                    Else
                        ControlD10(0).Text = Ar_CartoBodies(Ar_Summary(Var1, 2), 9)
                    End If
                    ControlD10(0).ForeColor = Color.LightCoral
                    ControlD10(0).Visible = True

                    ' Bodies have no services, so only the hide step runs for the body's screen
                    ' row.
                    If Var1 - ValueHolder = 3 Then
                        For cnt = 0 To 8
                            PICArray2(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 4 Then
                        For cnt = 0 To 8
                            PICArray3(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 5 Then
                        For cnt = 0 To 8
                            PICArray4(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 6 Then
                        For cnt = 0 To 8
                            PICArray5(cnt).Visible = False
                        Next
                    End If

                    If Var1 - ValueHolder = 7 Then
                        For cnt = 0 To 8
                            PICArray6(cnt).Visible = False
                        Next
                    End If

                    ' The picture is chosen in this order: the custom file first, then the
                    ' asteroid belt image for an empty type, then PlanetType.
                    TempB0 = Nothing
                    ' Custom body pictures are looked up under CartoPicsPath, in a folder named
                    ' after Current.StarName, as <body name>_sml.png.
                    Dim FullImagePath As String = CartoPicsPath + Current.StarName + "\" & Ar_CartoBodies(Ar_Summary(Var1, 2), 3) & "_sml.png"
                    ' A custom picture wins over both built-in images, even for a body with an
                    ' empty type.
                    If IO.File.Exists(FullImagePath) Then
                        TempB0 = CType(Bitmap.FromFile((FullImagePath).Replace("\"c, IO.Path.DirectorySeparatorChar)), Bitmap)
                        ' Like the station pictures, the loaded file is copied into a new Bitmap
                        ' before it reaches the control.
                        PICArray1(Var1 - 1 - ValueHolder - 2).Image = CType(New Bitmap(TempB0), Image)
                    Else

                        'If current CPB object is an ASTEROID field - UI Image = Asteroid
                        If Ar_CartoBodies(Ar_Summary(Var1, 2), 7) = "" Then

                            ' AsteroidBelt.jpg is loaded without an existence check, so it must be
                            ' present under GFX\Misc or FromFile throws.
                            TempB0 = CType(Bitmap.FromFile((AppPath + "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar)), Bitmap)
                            PICArray1(Var1 - 1 - ValueHolder - 2).Image = CType(New Bitmap(TempB0), Image)

                        Else

                            ' Without a custom picture or an empty type, the picture comes from
                            ' PlanetType for the body type text, copied into a new Bitmap like the
                            ' other images.
                            TempB0 = PlanetType(Ar_CartoBodies(Ar_Summary(Var1, 2), 7))
                            PICArray1(Var1 - 1 - ValueHolder - 2).Image = CType(New Bitmap(TempB0), Image)

                        End If
                    End If

                End If


                'IF URSA
                If Ar_Summary(Var1, 1) = 4 Then

                    ' Column 2 is the name. It has no unknown fallback, unlike the type, distance
                    ' and allegiance lines.
                    ControlLName(0).Text = Ar_DBURegMarkets(Ar_Summary(Var1, 2), 2)
                    ControlLName(0).Visible = True

                    ' A nonzero column 16 shows the name and type in gold.
                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 16) <> 0 Then
                        ' Column 16 plays the part that column 20 plays for Ar_DBRegMarkets rows,
                        ' turning the name and type gold.
                        ControlLName(0).ForeColor = Color.Gold
                        ControlLType(0).ForeColor = Color.Gold
                    End If

                    ' A 0 in column 9, 5 or 6 means the type, distance or allegiance is unknown,
                    ' and that line is shown in gray.
                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 9) = 0 Then
                        ' Type code 0 is never looked up in Ar_DBType. The unknown text keeps the
                        ' reset colour, or gold when column 16 is set, because no gray is assigned
                        ' to the type line.
                        ControlLType(0).Text = CL_Unknown + " " + CL_Type
                    Else
                        ControlLType(0).Text = Ar_DBType(Ar_DBURegMarkets(Ar_Summary(Var1, 2), 9), 2)
                    End If
                    ControlLType(0).Visible = True

                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 5) = 0 Then
                        ControlD1(0).Text = CL_Unknown + " " + CL_ls + " " + CL_EntryPoint
                        ControlD1(0).ForeColor = Color.Gray
                    Else
                        ' A known distance is rounded and shown in cyan, as in the other kinds.
                        ControlD1(0).Text = Format(Math.Round(Ar_DBURegMarkets(Ar_Summary(Var1, 2), 5), 0), "#,###,##0") + " " + CL_ls + " " + CL_EntryPoint
                        ControlD1(0).ForeColor = Color.Cyan
                    End If
                    ControlD1(0).Visible = True

                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 0 Then
                        ControlD2(0).Text = CL_Unknown + " " + CL_Allegiance
                        ControlD2(0).ForeColor = Color.Gray
                    Else
                        ' Unlike kind 1 rows, no white default is set here. A nonzero code outside
                        ' 1 to 5 therefore keeps the reset VELRELIN_Color.
                        ControlD2(0).Text = Ar_DBAllegiance(Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6), 2) & " " & CL_Control
                        If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 2 Or Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 3 Or Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 5 Then
                            ControlD2(0).ForeColor = Color.LimeGreen
                        End If
                        If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 4 Then
                            ControlD2(0).ForeColor = Color.Yellow
                        End If
                        If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 1 Then
                            ControlD2(0).ForeColor = Color.Red
                        End If

                    End If
                    ' This colouring runs for every allegiance code. Code 0 matches none of these,
                    ' so an unknown allegiance keeps the gray set above.
                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 2 Or Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 3 Or Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 5 Then
                        ' For a nonzero code these tests give the same colour as the ones inside
                        ' the Else, so the result is unchanged.
                        ControlD2(0).ForeColor = Color.LimeGreen
                    End If
                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 4 Then
                        ControlD2(0).ForeColor = Color.Yellow
                    End If
                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 6) = 1 Then
                        ControlD2(0).ForeColor = Color.Red
                    End If
                    ControlD2(0).Visible = True

                    ' Government, faction and state are always shown as unknown for
                    ' Ar_DBURegMarkets rows.
                    ControlD3(0).Text = CL_Unknown + " " + CL_Government
                    ControlD3(0).ForeColor = Color.Gray
                    ControlD3(0).Visible = True

                    ControlD4(0).Text = CL_Unknown + " " + CL_Faction
                    ControlD4(0).ForeColor = Color.Gray
                    ControlD4(0).Visible = True

                    ControlD5(0).Text = CL_Unknown + " " + CL_FactionState
                    ControlD5(0).ForeColor = Color.Gray
                    ControlD5(0).Visible = True

                    ' The economy text is built as in market rows, but the colour depends on the
                    ' branch. A single economy is light sky blue, a pair keeps the reset colour,
                    ' and none is gray.
                    If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 7) <> 0 Then
                        If Ar_DBURegMarkets(Ar_Summary(Var1, 2), 8) <> 0 Then
                            ControlD6(0).Text = Ar_DBEconomy(Ar_DBURegMarkets(Ar_Summary(Var1, 2), 7), 2) & "/" & Ar_DBEconomy(Ar_DBURegMarkets(Ar_Summary(Var1, 2), 8), 2)
                        Else
                            ControlD6(0).Text = Ar_DBEconomy(Ar_DBURegMarkets(Ar_Summary(Var1, 2), 7), 2)
                            ControlD6(0).ForeColor = Color.LightSkyBlue
                        End If
                    Else
                        ControlD6(0).Text = CL_Unknown + " " + CL_Eco
                        ControlD6(0).ForeColor = Color.Gray
                    End If
                    ControlD6(0).Visible = True

                    ' The update line always shows CL_UR, the visit line always shows no visits,
                    ' and the visit count is hidden.
                    ControlD7(0).Text = CL_UR
                    ControlD7(0).ForeColor = Color.Gray
                    ControlD7(0).Visible = True

                    ' Kind 4 rows have no visit lookup, so the visit line is fixed gray text.
                    ControlD8(0).Text = CL_No + " " + CL_Visits
                    ControlD8(0).ForeColor = Color.Gray
                    ControlD8(0).Visible = True

                    ControlD9(0).Text = ""
                    ' D9 is blanked as well as hidden.
                    ControlD9(0).Visible = False

                    ControlD10(0).Visible = False

                    ' Ar_DBURegMarkets rows have six services, in columns 15, 14, 13, 11, 12 and
                    ' 10, so at most six of the nine slots are used. Only a value of exactly 1
                    ' shows an icon.
                    If Var1 - ValueHolder = 3 Then
                        ' The six icons go left to right in this order: black market, shipyard,
                        ' outfitting, rearm, repair, refuel. For example, with only columns 14 and
                        ' 10 set to 1, the shipyard icon takes slot 0 and refuel slot 1, and slots
                        ' 2 to 8 stay hidden.
                        For cnt = 0 To 8
                            PICArray2(cnt).Visible = False
                        Next
                        Dim Count3 As Integer = 0

                        ' LRMarketIndex holds Ar_Summary(Var1, 2), so this reads the same
                        ' Ar_DBURegMarkets row as the text above.
                        If Ar_DBURegMarkets(LRMarketIndex, 15) = 1 Then
                            ' The same resources and tooltips as the market services are used, so
                            ' a service looks alike in kinds 1 and 4.
                            TempB0 = My.Resources.Service_BMarket
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            ' Outfitting keeps its Silver background in this kind too.
                            PICArray2(Count3).BackColor = Color.Silver
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 11) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 12) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 10) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray2(Count3).Image = CType(TempB0, Image)
                            PICArray2(Count3).BackColor = Color.Black
                            PICArray2(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray2(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 2 repeats the six checks against PICArray3.
                    If Var1 - ValueHolder = 4 Then
                        For cnt = 0 To 8
                            PICArray3(cnt).Visible = False
                        Next
                        ' The row 2 block has its own Count3, starting at slot 0.
                        Dim Count3 As Integer = 0

                        If Ar_DBURegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Silver
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 11) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 12) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 10) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray3(Count3).Image = CType(TempB0, Image)
                            PICArray3(Count3).BackColor = Color.Black
                            PICArray3(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray3(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 3 repeats the six checks against PICArray4.
                    If Var1 - ValueHolder = 5 Then
                        For cnt = 0 To 8
                            PICArray4(cnt).Visible = False
                        Next
                        Dim Count3 As Integer = 0

                        If Ar_DBURegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Silver
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 11) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 12) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 10) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray4(Count3).Image = CType(TempB0, Image)
                            PICArray4(Count3).BackColor = Color.Black
                            PICArray4(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray4(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 4 repeats the six checks against PICArray5, reached only when
                    ' AzCanShow is at least 4.
                    If Var1 - ValueHolder = 6 Then
                        For cnt = 0 To 8
                            PICArray5(cnt).Visible = False
                        Next
                        Dim Count3 As Integer = 0

                        If Ar_DBURegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Silver
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 11) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 12) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 10) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray5(Count3).Image = CType(TempB0, Image)
                            PICArray5(Count3).BackColor = Color.Black
                            PICArray5(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray5(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Screen row 5 repeats the six checks against PICArray6, reached only when all
                    ' five rows are filled.
                    If Var1 - ValueHolder = 7 Then
                        For cnt = 0 To 8
                            PICArray6(cnt).Visible = False
                        Next
                        Dim Count3 As Integer = 0

                        If Ar_DBURegMarkets(LRMarketIndex, 15) = 1 Then
                            TempB0 = My.Resources.Service_BMarket
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_BMarket)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 14) = 1 Then
                            TempB0 = My.Resources.Shipyard_dark
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Shipyard)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 13) = 1 Then
                            TempB0 = My.Resources.Service_Outfit
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Silver
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Outfit)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 11) = 1 Then
                            TempB0 = My.Resources.Service_Rearm
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Rearm)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 12) = 1 Then
                            TempB0 = My.Resources.Service_Repair
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Repair)
                            Count3 = Count3 + 1
                        End If

                        If Ar_DBURegMarkets(LRMarketIndex, 10) = 1 Then
                            TempB0 = My.Resources.Service_Refuel
                            PICArray6(Count3).Image = CType(TempB0, Image)
                            PICArray6(Count3).BackColor = Color.Black
                            PICArray6(Count3).Visible = True
                            Panel_Tooltip.SetToolTip(PICArray6(Count3), CL_Refuel)
                            Count3 = Count3 + 1
                        End If

                    End If

                    ' Ar_DBURegMarkets rows always use the Unknown picture.
                    PICArray1(Var1 - 1 - ValueHolder - 2).Image = My.Resources.Unknown

                End If

                ' DoEvents lets the form repaint after each filled row, but it also handles queued
                ' input. Scroll or click handlers can therefore run inside this loop, including
                ' one that starts this method again. Rows past AzSummary take the Else branch and
                ' do not reach this call.
                Application.DoEvents()

            Else

                ' Past AzSummary, the row's text, icons and picture are all hidden or cleared, so
                ' a shorter list leaves no stale entries.
                ControlLName(0).Visible = False
                ' Hiding is enough here without clearing the text, because every kind sets a
                ' control's text before making it visible again.
                ControlLType(0).Visible = False
                ControlD1(0).Visible = False
                ControlD2(0).Visible = False
                ControlD3(0).Visible = False
                ControlD4(0).Visible = False
                ControlD5(0).Visible = False
                ControlD6(0).Visible = False
                ControlD7(0).Visible = False
                ControlD8(0).Visible = False
                ControlD9(0).Visible = False
                ControlD10(0).Visible = False

                ' Only this screen row's icon array is hidden. Var1 - ValueHolder selects it, as
                ' in the filled branch.
                If Var1 - ValueHolder = 3 Then
                    For cnt = 0 To 8
                        PICArray2(cnt).Visible = False
                    Next
                End If

                If Var1 - ValueHolder = 4 Then
                    For cnt = 0 To 8
                        PICArray3(cnt).Visible = False
                    Next
                End If

                If Var1 - ValueHolder = 5 Then
                    For cnt = 0 To 8
                        PICArray4(cnt).Visible = False
                    Next
                End If

                If Var1 - ValueHolder = 6 Then
                    For cnt = 0 To 8
                        PICArray5(cnt).Visible = False
                    Next
                End If

                If Var1 - ValueHolder = 7 Then
                    For cnt = 0 To 8
                        PICArray6(cnt).Visible = False
                    Next
                End If

                ' The row picture is cleared by removing its image. Its Visible property is left
                ' as it was, unlike the text controls above.
                PICArray1(Var1 - 1 - ValueHolder - 2).Image = Nothing

            End If

        Next

    End Sub



#End Region

#End Region

End Class
