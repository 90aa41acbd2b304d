' Records which hangar modules and which outfitting modules each registered market offers, writing
' the results into columns of the shared Ar_DBRegMarkets table and saving them with
' DB_RegMarkets_ModEntry. Chk_EDMC_Hangar turns the hangar rows into a per-market bit mask in
' column 19. Chk_EDMC_Outfit splits the MC_Outfitting rows over up to eight block routines started
' with BeginInvoke, which share the row bound BR, the ready flags OBlockReady and the list OID.
' The caller keeps the form responsive with Application.DoEvents until each started block sets its
' flag or AppExit is set, then joins OID into a comma-separated string for column 39.
Imports System.Math
Imports System.Xml.Serialization
Imports System.Linq

Partial Public Class Panel_Classic
    Inherits Form

#Region "Global Constants and Variables"
#End Region

    ' Prüft, ob es neue Hangar Module gibt
    Public Sub Chk_EDMC_Hangar()
        Dim MID As Long                                                         ' Market ID

        ' Column 19 is rebuilt from scratch as a bit mask, so every market's mask is cleared
        ' before the hangar rows are added back in.
        For MID = 1 To AzDBRegMarkets                                           ' Alle ModulID's auf 0 setzen
            Ar_DBRegMarkets(MID, 19) = 0
        Next MID

        ' Hangar rows start at index 2; a row whose column 5 holds 0 names no market and is
        ' skipped.
        For MID = 2 To AzMC_Hangar                                              ' Für alle Module im Hangar
            If MC_Hangar(MID, 5) <> 0 Then
                ' Each row sets the bit given by its column 7, e.g. rows with values 0 and 3 for
                ' the same market leave 1 + 8 = 9.
                Ar_DBRegMarkets(MC_Hangar(MID, 5), 19) += 2 ^ MC_Hangar(MID, 7)
                AddData_MarketData(MC_Hangar(MID, 5))                           ' Daten für die Erkennung des aktuellen Marktes aktualisieren
                ' The market table is saved after every counted row, not once at the end.
                DB_RegMarkets_ModEntry()
            End If
        Next MID
    End Sub

    '######################################################################

#Region "Outfitting Modules Check"

    Public Sub Chk_EDMC_Outfit()
        Dim OIDStr As String

        WaitForOutfit = True

        ' ReDim gives indices 0 to 8, all False, so flags from an earlier scan cannot end a wait
        ' early; index 0 is unused.
        ReDim OBlockReady(8)
        Ar_DBRegMarkets(Current.MarketID, 16) = 1
        AddData_MarketData(Current.MarketID)
        OID = New List(Of Integer)

        ' With fewer than 9 rows, BR equals the row count and block 1 alone scans every row.
        If AzMC_Outfitting < 9 Then
            BR = AzMC_Outfitting
            Dim act1 = New Action(AddressOf OF_Block1New) : act1.BeginInvoke(Nothing, Nothing)
            While OBlockReady(1) = False And AppExit = False
                Application.DoEvents()
            End While
        Else
            ' Integer division leaves a remainder for block 8: with 20 rows BR is 2, blocks 1 to 7
            ' cover rows 1 to 14 and block 8 covers rows 15 to 20.
            BR = AzMC_Outfitting \ 8
            Dim act1 = New Action(AddressOf OF_Block1New) : act1.BeginInvoke(Nothing, Nothing)
            Dim act2 = New Action(AddressOf OF_Block2New) : act2.BeginInvoke(Nothing, Nothing)
            Dim act3 = New Action(AddressOf OF_Block3New) : act3.BeginInvoke(Nothing, Nothing)
            Dim act4 = New Action(AddressOf OF_Block4New) : act4.BeginInvoke(Nothing, Nothing)
            Dim act5 = New Action(AddressOf OF_Block5New) : act5.BeginInvoke(Nothing, Nothing)
            Dim act6 = New Action(AddressOf OF_Block6New) : act6.BeginInvoke(Nothing, Nothing)
            Dim act7 = New Action(AddressOf OF_Block7New) : act7.BeginInvoke(Nothing, Nothing)
            Dim act8 = New Action(AddressOf OF_Block8New) : act8.BeginInvoke(Nothing, Nothing)
            ' Waits for the blocks in order; each wait also ends when AppExit is set, so the list
            ' can then be incomplete.
            For i As Integer = 1 To 8
                While OBlockReady(i) = False And AppExit = False
                    Application.DoEvents()
                End While
                OBlockReady(i) = False
            Next i
        End If

        ' IDs are joined in the order the blocks added them, which depends on thread timing rather
        ' than row order; an ID found in several rows appears once per row.
        OIDStr = ""
        For i As Integer = 0 To OID.Count - 1

            If OIDStr = "" Then
                OIDStr = OID(i)
            Else
                OIDStr = OIDStr & "," & OID(i)
            End If
        Next i

        MarketData(39) = OIDStr
        Ar_DBRegMarkets(Current.MarketID, 39) = OIDStr
        DB_RegMarkets_ModEntry()

        WaitForOutfit = False

    End Sub


    ''' <summary>
    ''' Scans rows 1 to BR; blocks 2 to 7 repeat this loop shifted by BR rows each.
    ''' </summary>
    Public Sub OF_Block1New()

        ' Set False on entry and True on exit; Chk_EDMC_Outfit waits for the True.
        OBlockReady(1) = False

        For CntA As Integer = 1 To BR
            For i As Long = 1 To AzDBOutfitTypes
                ' Linear search of the outfitting types for the row's column 10 value; a row with
                ' no match adds nothing.
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    ' OID is shared by up to eight threads, so each Add is done under its lock.
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    ' Stops at the first match, so each row adds at most one ID.
                    Exit For
                End If
            Next i
        Next CntA

        OBlockReady(1) = True

    End Sub

    Public Sub OF_Block2New()

        OBlockReady(2) = False

        For CntA As Integer = BR + 1 To 2 * BR
            For i As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    Exit For
                End If
            Next i
        Next CntA

        OBlockReady(2) = True

    End Sub

    Public Sub OF_Block3New()
        OBlockReady(3) = False

        For CntA As Integer = 2 * BR + 1 To 3 * BR
            For i As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    Exit For
                End If
            Next i
        Next CntA

        OBlockReady(3) = True
    End Sub

    Public Sub OF_Block4New()

        OBlockReady(4) = False

        For CntA As Integer = 3 * BR + 1 To 4 * BR
            For i As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    Exit For
                End If
            Next i
        Next CntA

        OBlockReady(4) = True

    End Sub

    Public Sub OF_Block5New()

        OBlockReady(5) = False

        For CntA As Integer = 4 * BR + 1 To 5 * BR
            For i As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    Exit For
                End If
            Next i
        Next CntA

        OBlockReady(5) = True
    End Sub

    Public Sub OF_Block6New()

        OBlockReady(6) = False

        For CntA As Integer = 5 * BR + 1 To 6 * BR
            For i As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    Exit For
                End If
            Next i
        Next CntA

        OBlockReady(6) = True

    End Sub

    Public Sub OF_Block7New()

        OBlockReady(7) = False

        For CntA As Integer = 6 * BR + 1 To 7 * BR
            For i As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    Exit For

                End If
            Next i
        Next CntA

        OBlockReady(7) = True

    End Sub

    Public Sub OF_Block8New()

        OBlockReady(8) = False

        ' Runs to AzMC_Outfitting instead of 8 * BR, so this block also scans the rows left over
        ' by the integer division.
        For CntA As Long = 7 * BR + 1 To AzMC_Outfitting
            For i As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(CntA, 10) = Ar_DBOutfitTypes(i, 1) Then
                    SyncLock OID
                        OID.Add(Ar_DBOutfitTypes(i, 1))
                    End SyncLock
                    Exit For

                End If
            Next i
        Next CntA

        OBlockReady(8) = True

    End Sub
#End Region


End Class
