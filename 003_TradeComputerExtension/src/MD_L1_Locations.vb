''' <summary>
''' Builds Ar_LocationBubble, the sorted list of store IDs whose star lies within the player's trade
''' range of the current star. L1_Calc_Location_Bubble computes star distances, sizes the array and
''' calls L1_PP_LocationBubble. That Sub splits the store rows into up to four blocks run as
''' background delegates, while the UI thread pumps messages until each block sets its ready flag.
''' Each block writes matching IDs into their own slots and adds its count to AzProcessed, which the
''' caller uses to compact and sort the array.
''' </summary>
Module MD_L1_Locations
#Region " LOCATION BUBBLE "
    ' Generates the Ar_LocationBubble Array
    ' This array holds all stations with StarID data in the reach of the Trade_Range of the player with the current StarID
    Private BRL As Integer
    ''' <summary>
    ''' These are the ready flags for blocks 1 to 4; index 0 is unused. A block clears its flag on
    ''' entry and sets it when done, and the waiting loop resets it afterwards.
    ''' </summary>
    Private LocationBubbleBlockReady() As Boolean
    Public Sub L1_Calc_Location_Bubble()
        If Current.StarID = Nothing Then Exit Sub
        L0_Calc_Distance_between_Stars(Current.StarID)
        ReDim Ar_LocationBubble(AzStore)
        AzProcessed = 0
        L1_PP_LocationBubble()
        ' Each match sits at the index equal to its ID and the other slots keep their default, so
        ' sorting and then reversing moves the IDs to the front. The resize keeps exactly
        ' AzProcessed of them, and a final sort restores ascending order. Example: AzStore 5 with
        ' IDs 2 and 5 gives 0,0,2,0,0,5, then 5,2,0,0,0,0, then 5,2, then 2,5.
        Array.Sort(Ar_LocationBubble)
        Array.Reverse(Ar_LocationBubble)
        ReDim Preserve Ar_LocationBubble(0 To AzProcessed - 1)
        Array.Sort(Ar_LocationBubble)
        AzProcessed = 0
    End Sub

    Public Sub L1_PP_LocationBubble()
        ReDim LocationBubbleBlockReady(4)
        If AzStore <= 0 Then Exit Sub
        If AzStore < 4 Then
            BRL = CInt(AzStore)
            Call New Action(AddressOf C4_LocationBubble_Block1).BeginInvoke(Nothing, Nothing)
            Do : Application.DoEvents() : Loop Until LocationBubbleBlockReady(1) = True
            LocationBubbleBlockReady(1) = False
            Exit Sub
        Else
            ' Fix drops the remainder: AzStore 10 gives BRL 2 and blocks 1-2, 3-4 and 5-6, with
            ' block 4 taking 7 to 10.
            BRL = CInt(Fix(AzStore / 4))
            Call New Action(AddressOf C4_LocationBubble_Block1).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_LocationBubble_Block2).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_LocationBubble_Block3).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_LocationBubble_Block4).BeginInvoke(Nothing, Nothing)
        End If
        For i As Integer = 1 To 4 Step 1
            Do : Application.DoEvents() : Loop Until LocationBubbleBlockReady(i) = True
            LocationBubbleBlockReady(i) = False
        Next
    End Sub

    Public Sub C4_LocationBubble_Block1()
        Dim iC As Integer = 1
        Dim loc_var As Integer = 0
        LocationBubbleBlockReady(iC) = False
        For j = (BRL * (iC - 1)) + 1 To BRL * iC Step 1
            ' AndAlso makes the star index check run before the Ar_StarDistance lookup. The store
            ' ID in column 1 must not exceed AzStore, the array's upper bound.
            If Ar_DBStore(j, 8) <> "#EMPTY" AndAlso Ar_DBStore(j, 4) <= AzDBStars AndAlso Ar_StarDistance(Ar_DBStore(j, 4)) <= Player.Trade_Range Then
                Dim Rw As Integer
                Rw = CInt(Ar_DBStore(j, 1))
                Ar_LocationBubble(Rw) = Rw
                loc_var += 1
            End If
        Next
        ' Interlocked.Add stops the four blocks' counts from overwriting each other.
        Threading.Interlocked.Add(AzProcessed, loc_var)
        LocationBubbleBlockReady(iC) = True
    End Sub

    Public Sub C4_LocationBubble_Block2()
        Dim iC As Integer = 2
        Dim loc_var As Integer = 0
        LocationBubbleBlockReady(iC) = False
        For j = (BRL * (iC - 1)) + 1 To BRL * iC Step 1
            If Ar_DBStore(j, 8) <> "#EMPTY" AndAlso Ar_DBStore(j, 4) <= AzDBStars AndAlso Ar_StarDistance(Ar_DBStore(j, 4)) <= Player.Trade_Range Then
                Dim Rw As Integer
                Rw = CInt(Ar_DBStore(j, 1))
                Ar_LocationBubble(Rw) = Rw
                loc_var += 1
            End If
        Next
        Threading.Interlocked.Add(AzProcessed, loc_var)
        LocationBubbleBlockReady(iC) = True
    End Sub

    Public Sub C4_LocationBubble_Block3()
        Dim iC As Integer = 3
        Dim loc_var As Integer = 0
        LocationBubbleBlockReady(iC) = False
        For j = (BRL * (iC - 1)) + 1 To BRL * iC Step 1
            If Ar_DBStore(j, 8) <> "#EMPTY" AndAlso Ar_DBStore(j, 4) <= AzDBStars AndAlso Ar_StarDistance(Ar_DBStore(j, 4)) <= Player.Trade_Range Then
                Dim Rw As Integer
                Rw = CInt(Ar_DBStore(j, 1))
                Ar_LocationBubble(Rw) = Rw
                loc_var += 1
            End If
        Next
        Threading.Interlocked.Add(AzProcessed, loc_var)
        LocationBubbleBlockReady(iC) = True
    End Sub

    Public Sub C4_LocationBubble_Block4()
        Dim iC As Integer = 4
        Dim loc_var As Integer = 0
        LocationBubbleBlockReady(iC) = False
        ' The loop runs to AzStore rather than BRL*4, so the rows left over by the division are
        ' covered.
        For j = (BRL * (iC - 1)) + 1 To AzStore Step 1
            If Ar_DBStore(j, 8) <> "#EMPTY" AndAlso Ar_DBStore(j, 4) <= AzDBStars AndAlso Ar_StarDistance(Ar_DBStore(j, 4)) <= Player.Trade_Range Then
                Dim Rw As Integer
                Rw = CInt(Ar_DBStore(j, 1))
                Ar_LocationBubble(Rw) = Rw
                loc_var += 1
            End If
        Next
        Threading.Interlocked.Add(AzProcessed, loc_var)
        LocationBubbleBlockReady(iC) = True
    End Sub
#End Region

End Module
