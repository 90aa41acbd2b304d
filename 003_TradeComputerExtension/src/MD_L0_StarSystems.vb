Module MD_L0_StarSystems
    ' ZS 1 Calculate distance from one Star to every other Star
    ' ZS 2 Calculate distance of Region
    ' ZS 3 Make list of Stars that are within Trade_Range from current Star
    ' ZS 4 Make list of Stars that are within Region_Range of Region
    ' ZS 5 Make list of content of all existing Star systems, 0 = Station, 1 = U Market, 2 = R Market, 3 = Mine, 4 = Outpost, 5 = Megablock, 6 = Shipyard, 7 = M-Base, 8 = O-Base, 9 = M-Port, 10 = Fuelstation, 11 = Extraction, 12 = Agriculture, 13 = Farm, 14 = Synthesis, 15 = AY-Center, 16 = Vehicle Center, 17 = Armory, 18 = Debris Fields, 19 = Star Body, 20 = Planets, 21 = total of Locations, 22 = total of Markets, 23 = Planet, 24 = Moons, 25 = Star, 26 = forming, 27 = Technols

    Private Itv_SD As Integer
    Private Itv_RD As Integer
    Private Itv_SB As Integer
    Private Itv_RB As Integer
    Private Itv_SC As Integer
    ''' <summary>
    ''' Source star for whichever distance calculation is running. ZS1 and ZS2 both set it and every
    ''' block reads it, so the two calculations must not run at the same time.
    ''' </summary>
    Private FromStar As Integer
    ''' <summary>
    ''' One ready flag per block, in slots 1 to 4, for each four-way split. A block sets its slot
    ''' True when it is done, and the waiting caller sets it back to False.
    ''' </summary>
    Private StarDistancesBlockReady() As Boolean
    Private RegionDistancesBlockReady() As Boolean
    Private StarBubbleBlockReady() As Boolean
    Private RegionBubbleBlockReady() As Boolean
    Private SystemContentBlockReady() As Boolean

    'ZS1 Subrutine to fill ar_StarDistance with link to Star = FromStar ,  0 entry contains FromStar
    Public Sub L0_Calc_Distance_between_Stars(ByVal StarID As Integer)

        'Flag of process start
        StarDistanceReady = False

        'Redefine FromStar
        FromStar = StarID

        'IF Star is not zero and not the same ar_StarDistance(0) asks for new calculation
        If Not IsNothing(Ar_StarDistance) And StarID <> 0 Then
            ' Cell 0 holds the star the distances were last computed from. Asking again for the
            ' same star reuses the array instead of recomputing it.
            If Ar_StarDistance(0) <> FromStar Then

                'Resize ar_StarDistance array limits
                ReDim Ar_StarDistance(0 To AzDBStars)

                'Start calculate distances
                L0_PP_StarDistances()

                'Remember calculate star
                Ar_StarDistance(0) = FromStar
            End If
        ElseIf StarID <> 0 Then
            'Resize ar_StarDistance array limits
            ReDim Ar_StarDistance(0 To AzDBStars)

            'Start calculate distances
            L0_PP_StarDistances()

            'Remember calculate star
            Ar_StarDistance(0) = FromStar
        End If

        'Flag of process end
        StarDistanceReady = True

    End Sub

    'ZS1
    Public Sub L0_PP_StarDistances()

        ' Slot 0 is never used. ReDim starts all five slots at False.
        ReDim StarDistancesBlockReady(4)

        ' Integer division splits the rows into four blocks, and block 4 takes the remainder.
        ' Example: 10 stars give Itv_SD = 2, so the blocks cover 1–2, 3–4, 5–6 and 7–10. With
        ' fewer than four stars Itv_SD is 0, blocks 1 to 3 loop over nothing and block 4 takes
        ' every row. Row 0 is never computed here, because cell 0 of the result holds the source
        ' star.
        Itv_SD = AzDBStars \ 4

        ' BeginInvoke runs each block on a thread-pool thread. Each block writes only its own
        ' slice of Ar_StarDistance, so no two blocks write the same cell.
        Call New Action(AddressOf C4_StarDistances_Block1).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_StarDistances_Block2).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_StarDistances_Block3).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_StarDistances_Block4).BeginInvoke(Nothing, Nothing)

        ' Waits for the blocks in order 1 to 4. Application.DoEvents keeps the window processing
        ' messages, so UI event handlers can run before the distances are complete.
        For k As Integer = 1 To 4
            Do Until StarDistancesBlockReady(k)
                Application.DoEvents()
            Loop
            ' Clearing the flag leaves every slot False for the next run.
            StarDistancesBlockReady(k) = False
        Next

    End Sub

    'ZS1
    Public Sub C4_StarDistances_Block1()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 1
        StarDistancesBlockReady(I) = False

        ' FromStar must be set before the blocks start and must stay unchanged until they all
        ' finish.
        FromX = Ar_DBStars(FromStar, 3)
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        For j = Itv_SD * (I - 1) + 1 To Itv_SD * I

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            ' A row with "#EMPTY" in column 2 is an unused star slot. It gets -1 as a marker
            ' instead of a distance.
            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                ' Straight-line distance in 3D from the X, Y and Z values in columns 3, 4 and 5,
                ' rounded to two decimals. By default Math.Round sends a midpoint to the even
                ' digit, so the 0.000001 nudge makes halves round up: 2.125 alone gives 2.12,
                ' while 2.125001 gives 2.13. The source star itself comes out as 0.
                Ar_StarDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_StarDistance(j) = -1
            End If

        Next j

        StarDistancesBlockReady(I) = True

    End Sub

    'ZS1
    Public Sub C4_StarDistances_Block2()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 2
        StarDistancesBlockReady(I) = False

        FromX = Ar_DBStars(FromStar, 3)
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        For j = Itv_SD * (I - 1) + 1 To Itv_SD * I

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                Ar_StarDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_StarDistance(j) = -1
            End If

        Next j

        StarDistancesBlockReady(I) = True

    End Sub

    'ZS1
    Public Sub C4_StarDistances_Block3()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 3
        StarDistancesBlockReady(I) = False

        FromX = Ar_DBStars(FromStar, 3)
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        For j = Itv_SD * (I - 1) + 1 To Itv_SD * I

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                Ar_StarDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_StarDistance(j) = -1
            End If

        Next j

        StarDistancesBlockReady(I) = True

    End Sub

    'ZS1
    Public Sub C4_StarDistances_Block4()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 4
        StarDistancesBlockReady(I) = False

        FromX = Ar_DBStars(FromStar, 3)
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        ' Runs to AzDBStars rather than Itv_SD * 4, so the rows left over by the integer division
        ' are covered.
        For j = Itv_SD * (I - 1) + 1 To AzDBStars

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                Ar_StarDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_StarDistance(j) = -1
            End If

        Next j

        StarDistancesBlockReady(I) = True

    End Sub

    'ZS2
    Public Sub L0_Calc_Distance_of_Region()

        'Resize ar_StarDistance array limits
        ReDim Ar_RegionDistance(0 To AzDBStars)

        'Check if there is a region and Start
        If Player.Region_StarID <> Nothing Then

            'Flag of process start
            RegionDistanceReady = False

            'Remember Star where is the Region
            FromStar = Player.Region_StarID

            If IsNothing(Ar_RegionDistance) Then
                'Start calculate distances if Ar_RegionDistance is doesn't exist
                L0_PP_RegionDistances()
                Ar_RegionDistance(0) = FromStar
            End If

            ' Cell 0 records the region star the array was filled for, and it is written only
            ' after all four blocks have finished.
            If Ar_RegionDistance(0) <> FromStar Then
                'Start calculate distances
                L0_PP_RegionDistances()
                Ar_RegionDistance(0) = FromStar
            End If

        End If

        'Flag of process end
        RegionDistanceReady = True

    End Sub

    'ZS2
    Public Sub L0_PP_RegionDistances()

        ' Same four-way split, thread-pool start and ordered wait as L0_PP_StarDistances.
        ReDim RegionDistancesBlockReady(4)

        Itv_RD = AzDBStars \ 4

        Call New Action(AddressOf C4_RegionDistances_Block1).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_RegionDistances_Block2).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_RegionDistances_Block3).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_RegionDistances_Block4).BeginInvoke(Nothing, Nothing)

        For k As Integer = 1 To 4
            Do Until RegionDistancesBlockReady(k)
                Application.DoEvents()
            Loop
            RegionDistancesBlockReady(k) = False
        Next

    End Sub

    'ZS2
    Public Sub C4_RegionDistances_Block1()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 1
        RegionDistancesBlockReady(I) = False

        'Set Center of system
        FromX = Ar_DBStars(FromStar, 3)
        ' When called from L0_Calc_Distance_of_Region, FromStar is the region star.
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        For j = Itv_RD * (I - 1) + 1 To Itv_RD * I

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                Ar_RegionDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_RegionDistance(j) = -1
            End If

        Next j

        RegionDistancesBlockReady(I) = True

    End Sub

    'ZS2
    Public Sub C4_RegionDistances_Block2()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 2
        RegionDistancesBlockReady(I) = False

        'Set Center of system
        FromX = Ar_DBStars(FromStar, 3)
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        For j = Itv_RD * (I - 1) + 1 To Itv_RD * I

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                Ar_RegionDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_RegionDistance(j) = -1
            End If

        Next j

        RegionDistancesBlockReady(I) = True

    End Sub

    'ZS2
    Public Sub C4_RegionDistances_Block3()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 3
        RegionDistancesBlockReady(I) = False

        'Set Center of system
        FromX = Ar_DBStars(FromStar, 3)
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        For j = Itv_RD * (I - 1) + 1 To Itv_RD * I

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                Ar_RegionDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_RegionDistance(j) = -1
            End If

        Next j

        RegionDistancesBlockReady(I) = True

    End Sub

    'ZS2
    Public Sub C4_RegionDistances_Block4()
        Dim I As Integer
        Dim FromX As Double
        Dim FromY As Double
        Dim FromZ As Double
        Dim Xc As Double
        Dim Yc As Double
        Dim Zc As Double

        I = 4
        RegionDistancesBlockReady(I) = False

        'Set Center of system
        FromX = Ar_DBStars(FromStar, 3)
        FromY = Ar_DBStars(FromStar, 4)
        FromZ = Ar_DBStars(FromStar, 5)

        ' Runs to AzDBStars to cover the remainder of the integer division.
        For j = Itv_RD * (I - 1) + 1 To AzDBStars

            Xc = Ar_DBStars(j, 3)
            Yc = Ar_DBStars(j, 4)
            Zc = Ar_DBStars(j, 5)

            If Ar_DBStars(j, 2) <> "#EMPTY" Then
                Ar_RegionDistance(j) = Math.Round((Math.Sqrt((FromX - Xc) ^ 2 + (FromY - Yc) ^ 2 + (FromZ - Zc) ^ 2)) + 0.000001, 2)
            Else
                Ar_RegionDistance(j) = -1
            End If

        Next j

        RegionDistancesBlockReady(I) = True

    End Sub

    'ZS3
    Public Sub L0_Calc_StarSystem_Bubble()

        ' For a numeric ID, Nothing compares as 0. A current star of 0 therefore gives a one-cell
        ' bubble and no distance work.
        If Not Current.StarID = Nothing Then

            'Resize ar_StarBubble array limits
            ReDim Ar_StarBubble(0 To AzDBStars)

            StarBubbleReady = False

            'Allways first determinates distances of CurrStar with others
            L0_Calc_Distance_between_Stars(Current.StarID)

            'Set variable for calculate loop
            AzProcessed = Nothing

            ' Needs Ar_StarDistance measured from the current star, which the call above provides.
            ' Each block adds its count of stars in range to AzProcessed, which starts at 0.
            L0_PP_StarBubble()

            'Sort lines in accendent order
            Array.Sort(Ar_StarBubble)

            'Reverse lines into descendent order
            Array.Reverse(Ar_StarBubble)
            ' Keep only the first AzProcessed cells. After the descending order those are the
            ' nonzero star IDs. Example: [0, 7, 0, 3, 5] sorts to [0, 0, 3, 5, 7], reverses to [7,
            ' 5, 3, 0, 0], is cut to [7, 5, 3] and is sorted again to [3, 5, 7]. This relies on
            ' every star ID in column 1 being above zero, since 0 marks a slot that was left out.
            ' Cell 0 is never written by the blocks, so it is always one of the zeros. With no
            ' star in range the upper bound is -1 and the array ends up empty.
            ReDim Preserve Ar_StarBubble(0 To AzProcessed - 1)

            'Sort lines in accendent order
            Array.Sort(Ar_StarBubble)

            ' AzProcessed is also used by the region bubble, so it is put back to 0 here.
            AzProcessed = Nothing

        Else
            'Resize ar_StarBubble array limits to one cell
            ReDim Ar_StarBubble(0 To 0)
        End If

        ' Also reached when there is no current star, so the flag never stays False.
        StarBubbleReady = True

    End Sub

    'ZS3
    Public Sub L0_PP_StarBubble()

        ' Same four-way split, thread-pool start and ordered wait as L0_PP_StarDistances.
        ReDim StarBubbleBlockReady(4)

        Itv_SB = AzDBStars \ 4

        Call New Action(AddressOf C4_StarSystemBubble_Block1).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_StarSystemBubble_Block2).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_StarSystemBubble_Block3).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_StarSystemBubble_Block4).BeginInvoke(Nothing, Nothing)

        For k As Integer = 1 To 4
            Do Until StarBubbleBlockReady(k)
                Application.DoEvents()
            Loop
            StarBubbleBlockReady(k) = False
        Next

    End Sub

    'ZS3
    Public Sub C4_StarSystemBubble_Block1()
        Dim I As Integer
        Dim Kounta As Integer

        I = 1
        Kounta = 0
        StarBubbleBlockReady(I) = False

        For j = Itv_SB * (I - 1) + 1 To Itv_SB * I

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                ' The range test is inclusive, so a star exactly at Trade_Range is kept. The
                ' current star, at distance 0, is in its own bubble whenever Trade_Range is 0 or
                ' more. Empty rows are filtered out one test earlier, so their -1 never reaches
                ' this comparison.
                If Ar_StarDistance(j) <= Player.Trade_Range Then
                    'Load Star to the Bubble if it is within bubble range
                    Ar_StarBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_StarBubble(j) = 0
                End If

            Else
                Ar_StarBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        StarBubbleBlockReady(I) = True

    End Sub

    'ZS3
    Public Sub C4_StarSystemBubble_Block2()
        Dim I As Integer
        Dim Kounta As Integer

        I = 2
        Kounta = 0
        StarBubbleBlockReady(I) = False

        For j = Itv_SB * (I - 1) + 1 To Itv_SB * I

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                If Ar_StarDistance(j) <= Player.Trade_Range Then
                    'Load Star to the Bubble if it is within bubble range
                    Ar_StarBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_StarBubble(j) = 0
                End If

            Else
                Ar_StarBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        StarBubbleBlockReady(I) = True

    End Sub

    'ZS3
    Public Sub C4_StarSystemBubble_Block3()
        Dim I As Integer
        Dim Kounta As Integer

        I = 3
        Kounta = 0
        StarBubbleBlockReady(I) = False

        For j = Itv_SB * (I - 1) + 1 To Itv_SB * I

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                If Ar_StarDistance(j) <= Player.Trade_Range Then
                    'Load Star to the Bubble if it is within bubble range
                    Ar_StarBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_StarBubble(j) = 0
                End If

            Else
                Ar_StarBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        StarBubbleBlockReady(I) = True

    End Sub

    'ZS3
    Public Sub C4_StarSystemBubble_Block4()

        Dim I As Integer
        Dim Kounta As Integer

        I = 4
        Kounta = 0
        StarBubbleBlockReady(I) = False

        ' Runs to AzDBStars to take the remainder rows.
        For j = Itv_SB * (I - 1) + 1 To AzDBStars

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                If Ar_StarDistance(j) <= Player.Trade_Range Then
                    'Load Star to the Bubble if it is within bubble range
                    Ar_StarBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_StarBubble(j) = 0
                End If

            Else
                Ar_StarBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        StarBubbleBlockReady(I) = True

    End Sub

    'ZS4
    Public Sub L0_Calc_Region_Bubble()

        'Check if there is a region and Start
        If Not Player.Region_StarID = Nothing Then

            'Calculate distance of region to every other Star
            L0_Calc_Distance_of_Region()

            'Resize ar_StarBubble array limits
            ReDim Ar_RegionBubble(0 To AzDBStars)

            'Set variable for calculate loop
            AzProcessed = Nothing

            'Start calculate
            L0_PP_RegionBubble()

            'Sort lines into accendent order
            Array.Sort(Ar_RegionBubble)

            'Reverse lines into descendent order
            Array.Reverse(Ar_RegionBubble)
            ' Same trimming as the trade bubble. The first AzProcessed cells after the descending
            ' order are the nonzero star IDs, and the final sort puts them back in ascending
            ' order.
            ReDim Preserve Ar_RegionBubble(0 To AzProcessed - 1)

            'Sort lines into accendent order
            Array.Sort(Ar_RegionBubble)

            'Restore variable for calculate loop
            AzProcessed = Nothing

        End If

    End Sub

    'ZS4
    Public Sub L0_PP_RegionBubble()

        ' Same four-way split, thread-pool start and ordered wait as L0_PP_StarDistances.
        ReDim RegionBubbleBlockReady(4)

        Itv_RB = AzDBStars \ 4

        Call New Action(AddressOf C4_RegionBubble_Block1).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_RegionBubble_Block2).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_RegionBubble_Block3).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_RegionBubble_Block4).BeginInvoke(Nothing, Nothing)

        For k As Integer = 1 To 4
            Do Until RegionBubbleBlockReady(k)
                Application.DoEvents()
            Loop
            RegionBubbleBlockReady(k) = False
        Next

    End Sub

    'ZS4
    Public Sub C4_RegionBubble_Block1()
        Dim I As Integer
        Dim Kounta As Integer

        I = 1
        Kounta = 0
        RegionBubbleBlockReady(I) = False

        For j = Itv_RB * (I - 1) + 1 To Itv_RB * I

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                ' Same rule as the trade bubble: measured from the region star, inclusive of
                ' Player.Region_Range, with the star ID stored and 0 for left-out rows.
                If Ar_RegionDistance(j) <= Player.Region_Range Then
                    Ar_RegionBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_RegionBubble(j) = 0
                End If

            Else
                Ar_RegionBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        RegionBubbleBlockReady(I) = True

    End Sub

    'ZS4
    Public Sub C4_RegionBubble_Block2()
        Dim I As Integer
        Dim Kounta As Integer

        I = 2
        Kounta = 0
        RegionBubbleBlockReady(I) = False

        For j = Itv_RB * (I - 1) + 1 To Itv_RB * I

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                If Ar_RegionDistance(j) <= Player.Region_Range Then
                    Ar_RegionBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_RegionBubble(j) = 0
                End If

            Else
                Ar_RegionBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        RegionBubbleBlockReady(I) = True

    End Sub

    'ZS4
    Public Sub C4_RegionBubble_Block3()
        Dim I As Integer
        Dim Kounta As Integer

        I = 3
        Kounta = 0
        RegionBubbleBlockReady(I) = False

        For j = Itv_RB * (I - 1) + 1 To Itv_RB * I

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                If Ar_RegionDistance(j) <= Player.Region_Range Then
                    Ar_RegionBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_RegionBubble(j) = 0
                End If

            Else
                Ar_RegionBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        RegionBubbleBlockReady(I) = True

    End Sub

    'ZS4
    Public Sub C4_RegionBubble_Block4()
        Dim I As Integer
        Dim Kounta As Integer

        I = 4
        Kounta = 0
        RegionBubbleBlockReady(I) = False

        For j = Itv_RB * (I - 1) + 1 To AzDBStars

            If Ar_DBStars(j, 2) <> "#EMPTY" Then

                If Ar_RegionDistance(j) <= Player.Region_Range Then
                    Ar_RegionBubble(j) = CInt(Ar_DBStars(j, 1))
                    Kounta += 1
                Else
                    Ar_RegionBubble(j) = 0
                End If

            Else
                Ar_RegionBubble(j) = 0
            End If

        Next

        Threading.Interlocked.Add(AzProcessed, Kounta)

        RegionBubbleBlockReady(I) = True

    End Sub

    'ZS5
    Public Sub L0_Calc_StarSystem_Content()

        ' One row per star ID and 24 columns, numbered 0 to 23. ReDim clears every count, so each
        ' call rebuilds the whole table. The universal-market pass indexes rows by StarID without
        ' comparing it to AzDBStars, so those IDs must not exceed AzDBStars + 500.
        ReDim Ar_SystemContent(0 To AzDBStars + 500, 0 To 23)

        L0_PP_SystemContent()

    End Sub

    'ZS5
    Public Sub L0_PP_SystemContent()

        ' Slots 1 to 4 are used first by the four counting passes and then by the four fill
        ' blocks.
        ReDim SystemContentBlockReady(4)

        'First Start processes of U, R Markets, Locations and Planetary List
        ' The market and location passes add to the same cells of a star (its total in column 21,
        ' its station types), so they run one after another on this thread. The planets pass writes
        ' columns of its own and runs on the thread pool.
        C4_SystemContent_UMarkets()
        C4_SystemContent_RMarkets()
        C4_SystemContent_Locations()
        Call New Action(AddressOf C4_SystemContent_Planets).BeginInvoke(Nothing, Nothing)

        ' This wait spins without Application.DoEvents, unlike the distance waits. The UI thread
        ' processes no messages until all four passes report ready.
        For k As Integer = 1 To 4
            Do
                If SystemContentBlockReady(k) = True Then
                    ' The flag is cleared before leaving because the second phase reuses the same
                    ' four slots. A stale True would end its wait at once.
                    SystemContentBlockReady(k) = False
                    Exit Do
                End If
            Loop
        Next

        'SECOND Start initialization when previuos completed

        Itv_SC = AzDBStars \ 4

        ' The fill blocks start only after counting has finished, so they never write cells while
        ' the counters are still adding to them.
        Call New Action(AddressOf C4_SystemContent_Block1).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_SystemContent_Block2).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_SystemContent_Block3).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C4_SystemContent_Block4).BeginInvoke(Nothing, Nothing)


        For k As Integer = 1 To 4
            Do
                If SystemContentBlockReady(k) = True Then
                    SystemContentBlockReady(k) = False
                    Exit Do
                End If
            Loop
        Next

    End Sub

    'ZS5
    Public Sub C4_SystemContent_UMarkets()
        'Loading universal market
        Dim I As Integer
        I = 1

        SystemContentBlockReady(I) = False
        ' Universal-market rows keep the star ID in column 3 and the store type in column 9. Every
        ' row adds to columns 0 and 21 whatever its type. Store types with no branch below, 18
        ' among them, are counted only there.
        For j = 1 To AzDBURegMarkets
            Dim StarID As Integer = Ar_DBURegMarkets(j, 3)
            Dim StoreType As Integer = Ar_DBURegMarkets(j, 9)
            'Count one more in total locations
            Ar_SystemContent(StarID, 0) += 1

            'Count one more in total markets
            Ar_SystemContent(StarID, 21) += 1

            If StoreType = 1 Then
                Ar_SystemContent(StarID, 1) += 1
                'Count one more in Station
            End If

            If StoreType = 2 Then
                Ar_SystemContent(StarID, 3) += 1
                'Count one more in Mine
            End If

            If StoreType = 3 Then
                Ar_SystemContent(StarID, 2) += 1
                'Count one more in Megablock
            End If

            If StoreType = 4 Then
                Ar_SystemContent(StarID, 3) += 1
                'Count one more in Outpost
            End If

            If StoreType = 5 Then
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in Shipyard
            End If

            If StoreType = 6 Then
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in M-Base
            End If

            If StoreType = 7 Then
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in M-Port
            End If

            If StoreType = 8 Then
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in O-Base
            End If

            If StoreType = 9 Then
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in Fuel Match
            End If

            If StoreType = 10 Then
                Ar_SystemContent(StarID, 1) += 1
                'Count one more in Station
            End If

            If StoreType = 11 Then
                Ar_SystemContent(StarID, 3) += 1
                'Count one more in Extraction
            End If

            If StoreType = 12 Then
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in Agriculture
            End If

            If StoreType = 13 Then
                Ar_SystemContent(StarID, 5) += 1
                'Count one more in Farm
            End If

            If StoreType = 14 Then
                Ar_SystemContent(StarID, 6) += 1
                'Count one more in Synthesis
            End If

            If StoreType = 15 Then
                Ar_SystemContent(StarID, 8) += 1
                'Count one more in AY-Center
            End If

            If StoreType = 16 Then
                'Count one more in Agriculture
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in Spare-Parts
                Ar_SystemContent(StarID, 10) += 1
            End If

            If StoreType = 17 Then
                'Count one more in Agriculture
                Ar_SystemContent(StarID, 4) += 1
                'Count one more in Extraction Machine
                Ar_SystemContent(StarID, 11) += 1
            End If

            ' Columns 10 to 15 are flags, and only the value 1 counts. Each one adds to its own
            ' column, from 12 up to 17.
            If Ar_DBURegMarkets(j, 10) = 1 Then
                'Mechanic Service present
                Ar_SystemContent(StarID, 12) += 1
            End If

            If Ar_DBURegMarkets(j, 11) = 1 Then
                'Mechanic Factory
                Ar_SystemContent(StarID, 13) += 1
            End If

            If Ar_DBURegMarkets(j, 12) = 1 Then
                'Electronic Service present
                Ar_SystemContent(StarID, 14) += 1
            End If

            If Ar_DBURegMarkets(j, 13) = 1 Then
                'Electronic Factory
                Ar_SystemContent(StarID, 15) += 1
            End If

            If Ar_DBURegMarkets(j, 14) = 1 Then
                'Alchemic Service present
                Ar_SystemContent(StarID, 16) += 1
            End If

            If Ar_DBURegMarkets(j, 15) = 1 Then
                'Alchemic Factory
                Ar_SystemContent(StarID, 17) += 1
            End If

        Next j

        SystemContentBlockReady(I) = True

    End Sub

    'ZS5
    Public Sub C4_SystemContent_RMarkets()

        'Loading regional market
        Dim I As Integer
        I = 2

        SystemContentBlockReady(I) = False
        For j = 1 To AzDBRegMarkets

            Dim StarID As Integer = Ar_DBRegMarkets(j, 3)
            ' Regional rows keep the store type in column 12, not column 9 as universal rows do.
            Dim StoreType As Integer = Ar_DBRegMarkets(j, 12)

            ' Rows whose star ID is above AzDBStars are skipped entirely, both here and in the
            ' block below.
            If StarID <= AzDBStars Then
                'Count one more in total locations
                Ar_SystemContent(StarID, 21) += 1
                'Count one more in total markets
                Ar_SystemContent(StarID, 9) += 1
            End If

            If StarID <= AzDBStars Then
                If StoreType = 1 Then
                    Ar_SystemContent(StarID, 1) += 1
                    'Count one more in Station
                End If

                If StoreType = 2 Then
                    Ar_SystemContent(StarID, 3) += 1
                    'Count one more in Mine
                End If

                If StoreType = 3 Then
                    Ar_SystemContent(StarID, 2) += 1
                    'Count one more in Megablock
                End If

                If StoreType = 4 Then
                    Ar_SystemContent(StarID, 3) += 1
                    'Count one more in Outpost
                End If

                If StoreType = 5 Then
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in Shipyard 1 cell
                End If

                If StoreType = 6 Then
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in M-Base 2 cell
                End If

                If StoreType = 7 Then
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in M-Port 3 cell
                End If

                If StoreType = 8 Then
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in O-Base 4 cell
                End If

                If StoreType = 9 Then
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in Fuel Match
                End If

                If StoreType = 10 Then
                    Ar_SystemContent(StarID, 1) += 1
                    'Count one more in Station
                End If

                If StoreType = 11 Then
                    Ar_SystemContent(StarID, 3) += 1
                    'Count one more in Extraction
                End If

                If StoreType = 12 Then
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in Agriculture
                End If

                If StoreType = 13 Then
                    Ar_SystemContent(StarID, 5) += 1
                    'Count one more in Farm outpost
                End If

                If StoreType = 14 Then
                    Ar_SystemContent(StarID, 6) += 1
                    'Count one more in Synthesis
                End If

                If StoreType = 15 Then
                    Ar_SystemContent(StarID, 8) += 1
                    'Count one more in AY-Center
                End If

                If StoreType = 16 Then
                    'Count one more in Agriculture
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in Spare-Parts
                    Ar_SystemContent(StarID, 10) += 1
                End If

                If StoreType = 17 Then
                    'Count one more in Agriculture
                    Ar_SystemContent(StarID, 4) += 1
                    'Count one more in Spare-Parts
                    Ar_SystemContent(StarID, 11) += 1
                End If

                If StoreType = 18 Then
                    Ar_SystemContent(StarID, 1) += 1
                    'Count one more in Station
                End If

                If Ar_DBRegMarkets(j, 13) = 1 Then
                    'Mechanic service present
                    Ar_SystemContent(StarID, 12) += 1
                End If

                If Ar_DBRegMarkets(j, 14) = 1 Then
                    'Mechanic Factory
                    Ar_SystemContent(StarID, 14) += 1
                End If

                If Ar_DBRegMarkets(j, 15) = 1 Then
                    'Electronic Service Present
                    Ar_SystemContent(StarID, 13) += 1
                End If

                If Ar_DBRegMarkets(j, 16) = 1 Then
                    'Electronic Factory
                    Ar_SystemContent(StarID, 15) += 1
                End If

                If Ar_DBRegMarkets(j, 17) = 1 Then
                    'Alchemic Service present
                    Ar_SystemContent(StarID, 16) += 1
                End If

                If Ar_DBRegMarkets(j, 18) = 1 Then
                    'Alchemic Factory
                    Ar_SystemContent(StarID, 17) += 1
                End If

                If Ar_DBRegMarkets(j, 31) = 1 Then
                    'Materials Stored Present
                    Ar_SystemContent(StarID, 18) += 1
                End If

                If Ar_DBRegMarkets(j, 35) = 1 Then
                    'Species Stored Present
                    Ar_SystemContent(StarID, 23) += 1
                End If

                ' Any nonzero value counts here, not only 1.
                If Ar_DBRegMarkets(j, 36) <> 0 Then
                    'Aliens Population
                    Ar_SystemContent(StarID, 22) += 1
                End If
            End If

        Next j

        SystemContentBlockReady(I) = True

    End Sub

    'ZS5
    Public Sub C4_SystemContent_Locations()
        'Locating next store
        Dim I As Integer
        I = 3

        SystemContentBlockReady(I) = False
        For j = 1 To AzStore

            ' Store rows keep the star ID in column 4. Each row adds to column 7 and to the shared
            ' total in column 21, which the market passes also add to.
            Dim StarID As Integer = Ar_DBStore(j, 4)

            If StarID <= AzDBStars Then
                'Count one more in total locations
                Ar_SystemContent(StarID, 7) += 1

                'Count one more in total markets
                Ar_SystemContent(StarID, 21) += 1
            End If

        Next j

        SystemContentBlockReady(I) = True

    End Sub

    'ZS5
    Public Sub C4_SystemContent_Planets()
        'Locating next Planet
        Dim I As Integer
        I = 4

        SystemContentBlockReady(I) = False
        For j = 1 To AzCartoBodies

            ' Bodies keep their star ID in column 1.
            Dim StarID As Integer = Ar_CartoBodies(j, 1)

            If StarID <= AzDBStars Then
                'Count the planet
                Ar_SystemContent(StarID, 19) = 1

                If Ar_CartoBodies(j, 15) = 1 Then
                    Ar_SystemContent(StarID, 20) = 1
                End If

            End If

        Next j

        SystemContentBlockReady(I) = True

    End Sub

    'ZS5 LOOP ITERATING DB TO COUND CONTENT  IN THE SYSTEM
    Public Sub CountContentInSystem(starid As Integer)
        ' The row is zeroed first because every counter below adds with +=. Without it, counting
        ' again would add to the old figures.
        For k As Integer = 0 To UBound(Ar_SystemContent, 2)
            Ar_SystemContent(starid, k) = 0
        Next

        ' The four counts run one after another on the calling thread. Each scans its whole table
        ' for this one star, which is far slower than the bulk pass when many stars are refreshed.
        SystemContent_UMarkets_Count(starid)

        SystemContent_RMarkets_Count(starid)

        SystemContent_Locations_Count(starid)

        SystemContent_Planets_Count(starid)

    End Sub

    'ZS5 Uni Market check
    Public Sub SystemContent_UMarkets_Count(starid As Integer)
        Dim actstarid As Integer = starid

        'Loading universal market
        For j = 1 To AzDBURegMarkets

            ' DoEvents on every row keeps the window responsive during the scan. As a result, UI
            ' handlers can run partway through the count.
            Application.DoEvents()

            ' Only rows whose column 3 equals this star are counted. Universal-market rows have no
            ' AzDBStars check, as in the bulk pass.
            If actstarid = Ar_DBURegMarkets(j, 3) Then

                Dim StoreType As Integer = Ar_DBURegMarkets(j, 9)

                'Count one more in total locations
                Ar_SystemContent(actstarid, 0) += 1

                'Count one more in total markets
                Ar_SystemContent(actstarid, 21) += 1

                If StoreType = 1 Then
                    Ar_SystemContent(actstarid, 1) += 1
                    'Count one more in Station
                End If

                If StoreType = 2 Then
                    Ar_SystemContent(actstarid, 3) += 1
                    'Count one more in Mine
                End If

                If StoreType = 3 Then
                    Ar_SystemContent(actstarid, 2) += 1
                    'Count one more in Megablock
                End If

                If StoreType = 4 Then
                    Ar_SystemContent(actstarid, 3) += 1
                    'Count one more in Outpost
                End If

                If StoreType = 5 Then
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in Shipyard
                End If

                If StoreType = 6 Then
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in M-Base
                End If

                If StoreType = 7 Then
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in M-Port
                End If

                If StoreType = 8 Then
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in O-Base
                End If

                If StoreType = 9 Then
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in Fuel Match
                End If

                If StoreType = 10 Then
                    Ar_SystemContent(actstarid, 1) += 1
                    'Count one more in Station
                End If

                If StoreType = 11 Then
                    Ar_SystemContent(actstarid, 3) += 1
                    'Count one more in Extraction
                End If

                If StoreType = 12 Then
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in Agriculture
                End If

                If StoreType = 13 Then
                    Ar_SystemContent(actstarid, 5) += 1
                    'Count one more in Farm
                End If

                If StoreType = 14 Then
                    Ar_SystemContent(actstarid, 6) += 1
                    'Count one more in Synthesis
                End If

                If StoreType = 15 Then
                    Ar_SystemContent(actstarid, 8) += 1
                    'Count one more in AY-Center
                End If

                If StoreType = 16 Then
                    'Count one more in Agriculture
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in Spare-Parts
                    Ar_SystemContent(actstarid, 10) += 1
                End If

                If StoreType = 17 Then
                    'Count one more in Agriculture
                    Ar_SystemContent(actstarid, 4) += 1
                    'Count one more in Extraction Machine
                    Ar_SystemContent(actstarid, 11) += 1
                End If

                If Ar_DBURegMarkets(j, 10) = 1 Then
                    'Mechanic Service present
                    Ar_SystemContent(actstarid, 12) += 1
                End If

                If Ar_DBURegMarkets(j, 11) = 1 Then
                    'Mechanic Factory
                    Ar_SystemContent(actstarid, 13) += 1
                End If

                If Ar_DBURegMarkets(j, 12) = 1 Then
                    'Electronic Service present
                    Ar_SystemContent(actstarid, 14) += 1
                End If

                If Ar_DBURegMarkets(j, 13) = 1 Then
                    'Electronic Factory
                    Ar_SystemContent(actstarid, 15) += 1
                End If

                If Ar_DBURegMarkets(j, 14) = 1 Then
                    'Alchemic Service present
                    Ar_SystemContent(actstarid, 16) += 1
                End If

                If Ar_DBURegMarkets(j, 15) = 1 Then
                    'Alchemic Factory
                    Ar_SystemContent(actstarid, 17) += 1
                End If

            End If

        Next j

    End Sub

    'ZS5 REGIONAL MARKETS
    Public Sub SystemContent_RMarkets_Count(starid As Integer)
        Dim actstarid As Integer = starid

        'Loading regional market
        For j = 1 To AzDBRegMarkets

            Application.DoEvents()

            If actstarid = Ar_DBRegMarkets(j, 3) Then

                Dim StoreType As Integer = Ar_DBRegMarkets(j, 12)

                ' A star ID above AzDBStars gets no regional-market counts, the same as in the
                ' bulk pass.
                If actstarid <= AzDBStars Then
                    'Count one more in total locations
                    Ar_SystemContent(actstarid, 21) += 1
                    'Count one more in total markets
                    Ar_SystemContent(actstarid, 9) += 1

                    If StoreType = 1 Then
                        Ar_SystemContent(actstarid, 1) += 1
                        'Count one more in Station
                    End If

                    If StoreType = 2 Then
                        Ar_SystemContent(actstarid, 3) += 1
                        'Count one more in Mine
                    End If

                    If StoreType = 3 Then
                        Ar_SystemContent(actstarid, 2) += 1
                        'Count one more in Megablock
                    End If

                    If StoreType = 4 Then
                        Ar_SystemContent(actstarid, 3) += 1
                        'Count one more in Outpost
                    End If

                    If StoreType = 5 Then
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in Shipyard 1 cell
                    End If

                    If StoreType = 6 Then
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in M-Base 2 cell
                    End If

                    If StoreType = 7 Then
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in M-Port 3 cell
                    End If

                    If StoreType = 8 Then
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in O-Base 4 cell
                    End If

                    If StoreType = 9 Then
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in Fuel Match
                    End If

                    If StoreType = 10 Then
                        Ar_SystemContent(actstarid, 1) += 1
                        'Count one more in Station
                    End If

                    If StoreType = 11 Then
                        Ar_SystemContent(actstarid, 3) += 1
                        'Count one more in Extraction
                    End If

                    If StoreType = 12 Then
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in Agriculture
                    End If

                    If StoreType = 13 Then
                        Ar_SystemContent(actstarid, 5) += 1
                        'Count one more in Farm outpost
                    End If

                    If StoreType = 14 Then
                        Ar_SystemContent(actstarid, 6) += 1
                        'Count one more in Synthesis
                    End If

                    If StoreType = 15 Then
                        Ar_SystemContent(actstarid, 8) += 1
                        'Count one more in AY-Center
                    End If

                    If StoreType = 16 Then
                        'Count one more in Agriculture
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in Spare-Parts
                        Ar_SystemContent(actstarid, 10) += 1
                    End If

                    If StoreType = 17 Then
                        'Count one more in Agriculture
                        Ar_SystemContent(actstarid, 4) += 1
                        'Count one more in Spare-Parts
                        Ar_SystemContent(actstarid, 11) += 1
                    End If

                    If StoreType = 18 Then
                        Ar_SystemContent(actstarid, 1) += 1
                        'Count one more in Station
                    End If

                    If Ar_DBRegMarkets(j, 13) = 1 Then
                        'Mechanic service present
                        Ar_SystemContent(actstarid, 12) += 1
                    End If

                    If Ar_DBRegMarkets(j, 14) = 1 Then
                        'Mechanic Factory
                        Ar_SystemContent(actstarid, 14) += 1
                    End If

                    If Ar_DBRegMarkets(j, 15) = 1 Then
                        'Electronic Service Present
                        Ar_SystemContent(actstarid, 13) += 1
                    End If

                    If Ar_DBRegMarkets(j, 16) = 1 Then
                        'Electronic Factory
                        Ar_SystemContent(actstarid, 15) += 1
                    End If

                    If Ar_DBRegMarkets(j, 17) = 1 Then
                        'Alchemic Service present
                        Ar_SystemContent(actstarid, 16) += 1
                    End If

                    If Ar_DBRegMarkets(j, 18) = 1 Then
                        'Alchemic Factory
                        Ar_SystemContent(actstarid, 17) += 1
                    End If

                    If Ar_DBRegMarkets(j, 31) = 1 Then
                        'Materials Stored Present
                        Ar_SystemContent(actstarid, 18) += 1
                    End If

                    If Ar_DBRegMarkets(j, 35) = 1 Then
                        'Species Stored Present
                        Ar_SystemContent(actstarid, 23) += 1
                    End If

                    If Ar_DBRegMarkets(j, 36) <> 0 Then
                        'Aliens Population
                        Ar_SystemContent(actstarid, 22) += 1
                    End If
                End If

            End If

        Next j

    End Sub

    'ZS5 LOCATION ( NOT MARKETS)
    Public Sub SystemContent_Locations_Count(starid As Integer)
        Dim actstarid As Integer = starid

        'Locating next store
        For j = 1 To AzStore

            Application.DoEvents()

            If actstarid = Ar_DBStore(j, 4) Then
                ' A star ID above AzDBStars gets no store counts.
                If actstarid <= AzDBStars Then
                    'Count one more in total locations
                    Ar_SystemContent(actstarid, 7) += 1
                    'Count one more in total markets
                    Ar_SystemContent(actstarid, 21) += 1
                End If
            End If

        Next j

    End Sub

    'ZS5 PLANETS AND MOONS
    Public Sub SystemContent_Planets_Count(starid As Integer)
        Dim actstarid As Integer = starid

        'Locating next Planet
        For j = 1 To AzCartoBodies

            Application.DoEvents()

            If actstarid = Ar_CartoBodies(j, 1) Then
                If actstarid <= AzDBStars Then
                    'Count the planet
                    Ar_SystemContent(actstarid, 19) = 1
                    If Ar_CartoBodies(j, 15) = 1 Then
                        Ar_SystemContent(actstarid, 20) = 1
                    End If
                End If
            End If

        Next j

    End Sub

    ' BLOCK ZS5  LOOP INITIALIZING DB STARS CONTENTS EMPTY ZONES
    Public Sub C4_SystemContent_Block1()

        Dim I As Integer
        I = 1
        SystemContentBlockReady(I) = False

        ' Covers rows 1 to AzDBStars in four slices, like the distance blocks. Row 0 and the 500
        ' spare rows are not visited.
        For k = Itv_SC * (I - 1) + 1 To Itv_SC * I

            For col = 0 To UBound(Ar_SystemContent, 2)
                ' Cells already set by the counters are left alone. Only cells still equal to
                ' Nothing are set to 0.
                If Ar_SystemContent(k, col) = Nothing Then
                    Ar_SystemContent(k, col) = 0
                End If
            Next

        Next k

        SystemContentBlockReady(I) = True

    End Sub

    ' BLOCK ZS5  LOOP INITIALIZING DB STARS CONTENTS EMPTY ZONES
    Public Sub C4_SystemContent_Block2()

        Dim I As Integer
        I = 2
        SystemContentBlockReady(I) = False

        For k = Itv_SC * (I - 1) + 1 To Itv_SC * I

            For col = 0 To UBound(Ar_SystemContent, 2)
                If Ar_SystemContent(k, col) = Nothing Then
                    Ar_SystemContent(k, col) = 0
                End If
            Next

        Next k

        SystemContentBlockReady(I) = True

    End Sub

    ' BLOCK ZS5  LOOP INITIALIZING DB STARS CONTENTS EMPTY ZONES
    Public Sub C4_SystemContent_Block3()

        Dim I As Integer
        I = 3
        SystemContentBlockReady(I) = False

        For k = Itv_SC * (I - 1) + 1 To Itv_SC * I

            For col = 0 To UBound(Ar_SystemContent, 2)
                If Ar_SystemContent(k, col) = Nothing Then
                    Ar_SystemContent(k, col) = 0
                End If
            Next

        Next k

        SystemContentBlockReady(I) = True

    End Sub

    ' BLOCK ZS5  LOOP INITIALIZING DB STARS CONTENTS EMPTY ZONES
    Public Sub C4_SystemContent_Block4()

        Dim I As Integer
        I = 4
        SystemContentBlockReady(I) = False

        ' Runs to AzDBStars to take the rows left over by the integer division.
        For k = Itv_SC * (I - 1) + 1 To AzDBStars

            For col = 0 To UBound(Ar_SystemContent, 2)
                If Ar_SystemContent(k, col) = Nothing Then
                    Ar_SystemContent(k, col) = 0
                End If
            Next

        Next k

        SystemContentBlockReady(I) = True

    End Sub

End Module
