' Runs a relay data update from the options form and blocks until it finishes. Each branch starts
' the update, then busy-polls with Application.DoEvents, first for the DUMP timestamp file and
' then for EDDB_Status to reach UPDATING and COMPLETED. The method never advances EDDB_Status or
' sets EDDB_Breaker itself, so other code running while DoEvents pumps messages must change them
' or the loops never end. After a completed update it resets progress and status, sets the service
' button text from Player.Relay_UpdateManagement, and saves player data.
Imports System.IO

Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blocks the UI thread until the relay update finishes or EDDB_Breaker is set. Every exit path
    ''' calls NorriVanInfo_Stop first.
    ''' </summary>
    Sub NorriVan_processing()

        ' With the relay file missing, the update starts without consulting
        ' NewRelayUpdateRequired, and the status text shows whatever EDDB_Status already holds.
        If RelayFileMissing() Then

            NorriVan_start()
            TXT_Status.Text = CheckLang(EDDB_Status)
            Debug_EDDB_Log(TextString)
            Application.DoEvents()
            NorriVanInfo_Start()
            ' DoEvents in each pass keeps the form responsive and is the only way EDDB_Breaker or
            ' the file can change during the wait.
            While Not File.Exists(AppPath & "\DUMP\Timestamp.velrelin")
                If EDDB_Breaker Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
                Application.DoEvents()
            End While
            ' If the status jumps straight to COMPLETED, the reset below is skipped and only
            ' NorriVanInfo_Stop runs.
            While Not (EDDB_Status = "UPDATING" Or EDDB_Status = "COMPLETED")
                Application.DoEvents()
                If EDDB_Breaker Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
            End While
            ' Only UPDATING or COMPLETED can reach this test.
            If EDDB_Status = "UPDATING" Then
                While Not EDDB_Status = "COMPLETED"
                    Application.DoEvents()
                    If EDDB_Breaker Then
                        NorriVanInfo_Stop()
                        Exit Sub
                    End If
                End While
                NorriVanInfo_Stop()
                ' The literal 00000000 is simply zero, so this clears the processed counter.
                AzProcessed = 00000000
                EDDB_Status = ""
                ' Without update management the status stays empty, so TXT_Status shows
                ' CheckLang("").
                If Player.Relay_UpdateManagement Then
                    BTN_StartService.Text = "STOP SERVICE"
                    EDDB_Status = "STANDBY"
                Else
                    BTN_StartService.Text = "START SERVICE"
                End If
                EXT_NorriVan.EDDB_Updating = False
                TXT_Status.Text = CheckLang(EDDB_Status)
                Save_Player_Data()
            Else
                NorriVanInfo_Stop()
            End If
            Exit Sub
        Else
            ' When no new update is required, the method returns without starting anything or
            ' calling NorriVanInfo_Start.
            If NewRelayUpdateRequired() Then
                NorriVan_start()
                ' Forcing WAITING here, unlike the other branch, means an UPDATING or COMPLETED
                ' value left over from an earlier run cannot satisfy the loops below.
                EDDB_Status = "WAITING"
                TXT_Status.Text = CheckLang(EDDB_Status)
                Debug_EDDB_Log(TextString)
                Application.DoEvents()
                NorriVanInfo_Start()
                While Not File.Exists(AppPath & "\DUMP\Timestamp.velrelin")
                    If EDDB_Breaker Then
                        NorriVanInfo_Stop()
                        Exit Sub
                    End If
                    Application.DoEvents()
                End While
                ' The waits and reset from here down mirror the missing-file branch.
                While Not (EDDB_Status = "UPDATING" Or EDDB_Status = "COMPLETED")
                    Application.DoEvents()
                    If EDDB_Breaker Then
                        NorriVanInfo_Stop()
                        Exit Sub
                    End If
                End While
                If EDDB_Status = "UPDATING" Then
                    While Not EDDB_Status = "COMPLETED"
                        Application.DoEvents()
                        If EDDB_Breaker Then
                            NorriVanInfo_Stop()
                            Exit Sub
                        End If
                    End While
                    NorriVanInfo_Stop()
                    AzProcessed = 00000000
                    EDDB_Status = ""
                    If Player.Relay_UpdateManagement Then
                        BTN_StartService.Text = "STOP SERVICE"
                        EDDB_Status = "STANDBY"
                    Else
                        BTN_StartService.Text = "START SERVICE"
                    End If
                    EXT_NorriVan.EDDB_Updating = False
                    TXT_Status.Text = CheckLang(EDDB_Status)
                    Save_Player_Data()
                Else
                    NorriVanInfo_Stop()
                End If
            End If
        End If

    End Sub

End Class
