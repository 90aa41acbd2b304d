' Runs a full Relay refresh when the file is missing or outdated, and otherwise a forced restart,
' then starts the status tracker. It then polls with Application.DoEvents until EDDB_Status is
' "COMPLETED", and EDDB_Breaker aborts either wait and stops the tracker.
Imports System.IO

Partial Module MD_Journal_Sub
    Public Sub NorriVan_Reprocessing()

        ' Or evaluates both checks, unlike OrElse.
        If RelayFileMissing() Or NewRelayUpdateRequired() Then
            'Immediately download new Relay file and show Statustracker !!!
            NorriVan_start()
            NorriVanInfo_Start()

            ' Completion is only awaited once the timestamp file exists.
            While Not File.Exists(AppPath & "\DUMP\Timestamp.velrelin")
                If EDDB_Breaker Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
                Application.DoEvents()
            End While

            While EDDB_Status <> "COMPLETED"
                Application.DoEvents()
                If EDDB_Breaker Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
            End While

        Else
            NorriVan_Force_start()
            NorriVanInfo_Start()

            While EDDB_Status <> "COMPLETED"
                Application.DoEvents()
                If EDDB_Breaker Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
            End While
            ' AzProcessed is reset only on the forced path.
            AzProcessed = 0
        End If
    End Sub

End Module
