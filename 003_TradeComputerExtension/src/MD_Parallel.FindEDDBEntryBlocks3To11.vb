' Searches the reference star data in parallel for the record whose JSON id equals Current.StarID,
' then copies that record's name and x, y, z position into Current. Each of the nine subs scans
' its own slice of Ar_REF_Stardata, chosen by its block number IX and the block size BR, and the
' highest block that UsedCPUCores selects runs to the end of the array. The subs share the
' EDDB_Breaker flag: the first block to find a match sets it, and every other block leaves its
' loop at its next step. Each block clears its PP_Find_EDDB_Entry_BlockReady(IX) flag on entry and
' sets it on exit, so a caller can wait until all blocks report done.
Imports System.Data.SQLite
Imports Newtonsoft.Json
Partial Module MD_Parallel
    Public Sub C32_Find_EDDB_Entry_Block3()
        Dim IX As Integer = 3
        ' Cleared before any scanning so the entry stays False until this block's loop has ended.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            ' This is the highest block in use, so it takes everything from its start to the last
            ' index, including any records left over when the array length is not a multiple of
            ' BR.
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            End_BlockStardata = BR * IX
        End If
        ' With BR = 1000 this block scans indices 2000 through 3000, or 2000 to the array's upper
        ' bound when UsedCPUCores is 3.
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            ' The needle is the id key, a colon, the wanted id and the start of the edsm_id key,
            ' so only the record's own id field matches, not a longer id that merely begins with
            ' the same digits.
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block4()
        Dim IX As Integer = 4
        ' Set to False before the search starts, so a caller polling the flags sees that this
        ' block is still running.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        ' The keys include their JSON double quotes. "x" matches only a key named exactly x, not a
        ' key that merely ends in that letter.
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            ' Block 4 is the last one when UsedCPUCores is 4, and it then covers the tail of the
            ' array up to UBound.
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            End_BlockStardata = BR * IX
        End If
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            ' A match here claims the result for this block by setting EDDB_Breaker before any
            ' field of Current is written.
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block5()
        Dim IX As Integer = 5
        ' Every block resets only its own entry, so blocks that run at the same time do not
        ' overwrite each other's readiness.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            ' BR times 5 is the inclusive upper end. With BR = 500 the loop runs from 2000 to
            ' 2500.
            End_BlockStardata = BR * IX
        End If
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            ' Another block may already have found the record. Checking the shared flag on every
            ' step stops this scan without reading further entries.
            If EDDB_Breaker Then
                Exit For
            End If
            ' For Current.StarID = 42 the searched text is "id":42,"edsm_id. A record holding
            ' "id":420 fails because a comma must follow the digits.
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block6()
        Dim IX As Integer = 6
        ' Cleared here and set again after the loop, however the loop ends.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            End_BlockStardata = BR * IX
        End If
        ' The start index is BR times 5, so block 6 begins where block 5's range ends.
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            ' The record is matched as raw text, and the same record is then passed to
            ' GetSystemEDSM once for each field to read.
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                EDDB_Breaker = True
                ' The name is stored in upper case whatever its case in the record.
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block7()
        Dim IX As Integer = 7
        ' Block 7 marks itself busy before it computes its range.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        ' If UsedCPUCores is 7, this block stretches to the last index. Otherwise it stops at BR
        ' times 7.
        If UsedCPUCores = IX Then
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            End_BlockStardata = BR * IX
        End If
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                ' Setting the shared flag first lets blocks 3 through 11 that are still looping
                ' stop at their next check.
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                ' Only one matching record is used. The loop ends right after the four fields are
                ' copied.
                Exit For
            End If
        Next
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block8()
        Dim IX As Integer = 8
        ' Block 8's readiness flag goes False until this scan returns.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            ' With BR = 250 and more than eight cores in use, this block checks indices 1750
            ' through 2000.
            End_BlockStardata = BR * IX
        End If
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            ' A matching record supplies the name and all three coordinates.
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                ' Each coordinate is read by its quoted key and converted by TryCDec, with 0D
                ' passed as the second argument.
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block9()
        Dim IX As Integer = 9
        ' Reset first so the flag reflects only this run of the search.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            ' This branch applies only when exactly nine cores are used. It then ends the range at
            ' the array's last index.
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            End_BlockStardata = BR * IX
        End If
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            ' An entry that holds the id but lacks the edsm_id key straight after it is not
            ' treated as a match.
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        ' Reached whether the loop found the record, ran out of range or stopped because another
        ' block set EDDB_Breaker.
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block10()
        Dim IX As Integer = 10
        ' Block 10 takes part in the same ready-flag scheme as the other blocks.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            ' The range end is inclusive, so BR = 100 gives indices 900 through 1000.
            End_BlockStardata = BR * IX
        End If
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                EDDB_Breaker = True
                ' GetSystemEDSM receives the current StarName along with the key and the record,
                ' and its result replaces StarName.
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block11()
        Dim IX As Integer = 11
        ' Block 11 is the highest block here, and its flag follows the same False-then-True order.
        PP_Find_EDDB_Entry_BlockReady(IX) = False
        Dim End_BlockStardata As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim Starname As String = """name"""
        If UsedCPUCores = IX Then
            ' Eleven cores in use make this the final block, which runs to UBound so no trailing
            ' record is skipped.
            End_BlockStardata = UBound(Ar_REF_Stardata)
        Else
            End_BlockStardata = BR * IX
        End If
        ' For a start index of BR times 10 with BR = 100, the scan begins at index 1000.
        For run As Integer = BR * (IX - 1) To End_BlockStardata
            If EDDB_Breaker Then
                Exit For
            End If
            If Ar_REF_Stardata(run).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") Then
                ' Once set here, EDDB_Breaker stays True for this search in every block, since no
                ' sub shown resets it.
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(Starname, Current.StarName, Ar_REF_Stardata(run)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(run)), 0D)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(run)), 0D)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(run)), 0D)
                Exit For
            End If
        Next
        ' After this, block 11 counts as finished for anyone waiting on the ready flags.
        PP_Find_EDDB_Entry_BlockReady(IX) = True
    End Sub
End Module
