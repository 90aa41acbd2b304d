' Searches the shared star table Ar_DBStars for the row whose column 2 equals PP_StarName, split
' into numbered slices so that several blocks can scan at once. Each sub has the same body with
' its own BNr. It clears its PPBlockReady slot, derives its row range from PP_BR, and treats the
' block numbered UsedCPUCores as the last slice, which runs to AzDBStars. On a match it copies
' column 1 into MD_VELRELIN_Functions.StarID and raises the shared StarID_Found flag, which also
' halts the other blocks. It then sets its ready slot to True whether or not it found the name.
Partial Module MD_Parallel

#Region "Module 32: FD_StarID_ 8 - n blocks"

    Public Sub C32_StarID_Block12()
        ' BNr picks both the slice of Ar_DBStars this sub scans and the PPBlockReady slot it
        ' reports through.
        Dim BNr As Integer = 12

        ' Cleared on entry so that anything polling this slot sees the block as busy until the
        ' label at the end sets it back to True.
        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' The block numbered UsedCPUCores runs to AzDBStars so that rows left over past the last
        ' whole multiple of PP_BR are still covered. For example, with PP_BR 100, 12 cores and
        ' 1250 stars, block 12 scans rows 1101 to 1250.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        ' Slices are 1-based and adjacent: block n starts one row after block n-1 ends at
        ' PP_BR*(n-1).
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block13()
        Dim BNr As Integer = 13

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 100 and UsedCPUCores 20, block 13 ends at 1300. Only when UsedCPUCores is 13
        ' does it end at AzDBStars instead.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        ' With PP_BR 100 this gives 100*12+1 = 1201, one past block 12's end.
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        ' If pEnd is below pStart, the loop body never runs and the sub only toggles its ready
        ' flag. This happens, for example, in the last block when AzDBStars is smaller than its
        ' start.
        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block14()
        Dim BNr As Integer = 14

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            ' Column 2 holds the name compared with PP_StarName. Column 1 holds the ID that is
            ' copied out.
            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                ' A Sub has no return value, so the result is handed over only through this shared
                ' field.
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block15()
        Dim BNr As Integer = 15

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                ' StarID is assigned before the flag below is raised, so the value is already in
                ' place when StarID_Found turns True.
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            ' The test reads the shared flag, not a local one. A match found by any other block
            ' therefore also stops this loop after its next comparison.
            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block16()
        Dim BNr As Integer = 16

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        ' The flag check comes after the comparison, so at least one row is compared even if
        ' StarID_Found is already True on entry. The flag has to be False before the blocks start,
        ' or each one stops after its first row.
        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block17()
        Dim BNr As Integer = 17

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            ' Within one slice the first matching row wins, because the loop leaves straight after
            ' the flag is set.
            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

' Both the early jump and the normal end of the loop arrive here. The ready flag is therefore
' raised whether or not the name was found.
Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block18()
        Dim BNr As Integer = 18

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block19()
        Dim BNr As Integer = 19

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 100, UsedCPUCores 19 and 1950 stars, pEnd becomes 1950. This last slice is
        ' then rows 1801 to 1950, which is 150 rows against 100 in the other slices.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            ' If the same name appears in different slices, more than one block can write StarID.
            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block20()
        Dim BNr As Integer = 20

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        ' A non-last block covers exactly PP_BR rows: PP_BR*BNr minus (PP_BR*(BNr-1)+1) plus 1.
        ' With PP_BR 100, block 20 covers 1901 to 2000.
        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block21()
        Dim BNr As Integer = 21

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' If UsedCPUCores is larger than 21, this block still ends at PP_BR*21 and leaves the rows
        ' beyond it to higher-numbered blocks.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block22()
        Dim BNr As Integer = 22

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 50 and 30 cores, block 22 scans 1051 to 1100.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            ' GoTo leaves the For loop directly. The label sits right after Next, so the jump
            ' skips only the remaining iterations.
            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block23()
        Dim BNr As Integer = 23

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 0, a non-last block gets pStart 1 and pEnd 0 and scans nothing. The last
        ' block then scans every row from 1 to AzDBStars.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block24()
        Dim BNr As Integer = 24

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 40, UsedCPUCores 24 and 970 stars, pEnd is 970 and pStart below is 40*23+1 =
        ' 921, so this last slice covers 50 rows.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block25()
        Dim BNr As Integer = 25

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        ' With PP_BR 40, 25 cores and 950 stars, pStart is 961 while pEnd is 950. The loop is
        ' skipped and the block reports ready at once.
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block26()
        Dim BNr As Integer = 26

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' The equality test compares against UsedCPUCores exactly. A block whose number is above
        ' UsedCPUCores still takes the PP_BR*BNr end, here 2600 with PP_BR 100.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            ' Once any block sets StarID_Found, this exit fires on the first check after the
            ' comparison, leaving the rest of rows 2501 to 2600 unread.
            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block27()
        Dim BNr As Integer = 27

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 75 and 40 cores, block 27 ends at 2025 and starts at 75*26+1 = 1951.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        ' Raising the slot last lets a caller that waits for every active slot to be True know
        ' that this slice has finished, or was cut short.
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block28()
        Dim BNr As Integer = 28

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 100 and 28 cores, this is the last block and takes AzDBStars. With 3000 stars
        ' it scans 2701 to 3000.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                ' Setting the flag here also ends the search in the blocks that are still running,
                ' through their own checks of StarID_Found.
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block29()
        Dim BNr As Integer = 29

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 10, block 29 covers rows 281 to 290 unless it is the last block.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        ' Slot 29 of PPBlockReady is written, so that array must have an upper bound of at least
        ' 29.
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block30()
        Dim BNr As Integer = 30

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 100 and 30 cores, pEnd is AzDBStars. With 2950 stars this last slice is 2901
        ' to 2950.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            ' The exit only takes effect between rows. A row that is already being compared
            ' finishes before the shared flag is seen.
            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block31()
        Dim BNr As Integer = 31

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' With PP_BR 60 and 32 cores, block 31 ends at 1860 and starts at 1801.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                ' If a later row in another slice also matches, the value left in StarID depends
                ' on which block assigns last.
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

    Public Sub C32_StarID_Block32()
        Dim BNr As Integer = 32

        MD_VELRELIN_Vars.PPBlockReady(BNr) = False

        Dim pEnd As Integer
        ' Block 32 is the highest slice here, so it takes AzDBStars as its end only when
        ' UsedCPUCores is exactly 32.
        If MD_VELRELIN_Vars.UsedCPUCores = BNr Then pEnd = MD_VELRELIN_Vars.AzDBStars Else pEnd = EXT_NorriVan.PP_BR * BNr
        ' With PP_BR 100 this is 3101. Rows from 3101 on are reached only by this block.
        Dim pStart As Integer = EXT_NorriVan.PP_BR * (BNr - 1) + 1

        For cnr As Integer = pStart To pEnd

            If MD_VELRELIN_Vars.Ar_DBStars(cnr, 2) = MD_VELRELIN_Vars.PP_StarName Then
                MD_VELRELIN_Functions.StarID = MD_VELRELIN_Vars.Ar_DBStars(cnr, 1)
                MD_VELRELIN_Vars.StarID_Found = True
            End If

            If MD_VELRELIN_Vars.StarID_Found = True Then GoTo Exit_Loop

        Next cnr

Exit_Loop:
        ' PPBlockReady needs an upper bound of at least 32 for this final slot.
        MD_VELRELIN_Vars.PPBlockReady(BNr) = True
    End Sub

#End Region

End Module
