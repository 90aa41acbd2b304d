' Writes a plain-text troubleshooting snapshot to StatusReport.txt in the application folder,
' built from the module's shared state: ship status flags, current position values, tracker
' activity and minimap values. When a location index is passed, it also writes that location's row
' from Ar_Objects. Two free-text error strings are appended at the end, each under a separator
' line. Each call rewrites the file from scratch, so only the latest report is kept, and any
' failure is shown to the user in a message box instead of being passed to the caller.
Imports System.Data.SQLite
Imports System.IO

Partial Module MD_Player_Data

    ''' <summary>
    ''' Creates a Status Report for trouble shooting.
    ''' </summary>
    Public Sub Status_Report(Optional ByVal ID As Integer = -1,
                             Optional ByVal errIn As String = "",
                             Optional ByVal errStr As String = "")

        ' The outer handler catches failures anywhere in the report, including a bad location
        ' index, so this routine never throws to its caller.
        Try
            ' The single-path StreamWriter constructor overwrites an existing file. Using closes
            ' and flushes it even when an exception escapes partway, so a failed run can leave a
            ' truncated report behind.
            Using writer As StreamWriter = New StreamWriter(AppPath & "\StatusReport.txt")
                'write something
                writer.WriteLine("VELRELIN Mk.II " & VersionNr & " " & BetaNr)
                writer.WriteLine("================================================")
                ' UTC with the current culture's default format, so readings from different
                ' machines share a time base but not a text layout.
                writer.WriteLine("Created: " & DateTime.UtcNow.ToString)
                writer.WriteLine("")
                writer.WriteLine("Status.json Values:")
                writer.WriteLine("------------------------------------------------")

                ' Each value is joined as text with &, so the report shows whatever string
                ' conversion the value's type gives.
                writer.WriteLine("Docked: " & ShipState.Docked)
                writer.WriteLine("Landed: " & ShipState.Landed)
                writer.WriteLine("Landing Gear: " & ShipState.LandingGear)
                writer.WriteLine("Shields: " & ShipState.Shields)
                writer.WriteLine("SuperCruise: " & ShipState.SuperCruise)
                writer.WriteLine("No Flight Assistant: " & ShipState.NoFlightAssistant)
                writer.WriteLine("Hardpoint Deployed: " & ShipState.HardpointDeployed)
                writer.WriteLine("Lights: " & ShipState.Lights)
                writer.WriteLine("Cargo Scoop: " & ShipState.CargoScoop)
                writer.WriteLine("Silent Running: " & ShipState.SilentRunning)

                writer.WriteLine("Fuel Scoop: " & ShipState.FuelScoop)
                writer.WriteLine("SRV_Handbrake: " & ShipState.SRV_Handbrake)
                writer.WriteLine("SRV_InTurret: " & ShipState.SRV_InTurret)
                writer.WriteLine("SRV_UnderShip: " & ShipState.SRV_UnderShip)
                writer.WriteLine("SRV_DriveAssist: " & ShipState.SRV_DriveAssist)

                writer.WriteLine("FSD_MassLock: " & ShipState.FSD_MassLock)
                writer.WriteLine("FSD_Charging: " & ShipState.FSD_Charging)
                writer.WriteLine("FSD_CoolDown: " & ShipState.FSD_CoolDown)

                writer.WriteLine("Low Fuel: " & ShipState.LowFuel)
                writer.WriteLine("OverHeat: " & ShipState.OverHeat)
                writer.WriteLine("Planet Near: " & ShipState.PlanetNear)
                writer.WriteLine("Interdicted: " & ShipState.Interdicted)

                writer.WriteLine("Player In Wing: " & ShipState.PlayerInWing)
                writer.WriteLine("Player In Danger: " & ShipState.PlayerInDanger)
                writer.WriteLine("Player In Ship: " & ShipState.PlayerInShip)
                writer.WriteLine("Player In Fighter: " & ShipState.PlayerInFighter)
                writer.WriteLine("Player In SRV: " & ShipState.PlayerInSRV)

                writer.WriteLine("Latitude: " & Current.Latitude)
                writer.WriteLine("Longitude: " & Current.Longitude)
                writer.WriteLine("Heading: " & Current.Heading)
                writer.WriteLine("Altitude: " & Current.Altitude)
                writer.WriteLine("Planetary: " & Current.Planetary)

                writer.WriteLine("------------------------------------------------")

                ' Each tracker is read in its own Try, so an unavailable tracker writes "failed"
                ' and the rest of the report is still written.
                Try
                    writer.WriteLine("Ship Tracker active: " & Tracker_ShipStatus.EnableRaisingEvents)
                Catch ex As Exception
                    writer.WriteLine("Ship Tracker active: failed")
                End Try

                Try
                    writer.WriteLine("Minimap Tracker active: " & Panel_Minimap.Tracker_Minimap.EnableRaisingEvents)
                Catch ex As Exception
                    writer.WriteLine("Minimap Tracker active: failed")
                End Try

                writer.WriteLine("")
                writer.WriteLine("Minimap Values:")
                writer.WriteLine("------------------------------------------------")
                writer.WriteLine("Player Relative X: " & Current.RelPosX)
                writer.WriteLine("Player Relative Y: " & Current.RelPosY)
                writer.WriteLine("Player Relative Z: " & Current.RelPosZ)

                writer.WriteLine("Locations: " & AzObjects)
                ' The km suffix is only added text, and no unit conversion is done here.
                writer.WriteLine("Map Range: " & Panel_Minimap.MapRange & "km")
                writer.WriteLine("Planet Name: " & Current.BodyName)
                writer.WriteLine("Is Planet: " & Current.Planetary)
                writer.WriteLine("Navigation Mode: " & Current.PlanetNavigation)
                writer.WriteLine("Planet Radius: " & Current.PlanetRadius & "km")

                ' The label is written even when ID is the default -1, which means no location was
                ' given.
                writer.WriteLine("Location ID failed: " & ID)
                ' ID is used directly as the first index into Ar_Objects. An index outside the
                ' array throws, which ends the report early and triggers the outer message box.
                If ID <> -1 Then
                    ' Columns 1 to 7 of the row hold type, type ID, name, X, Y, Z and distance to
                    ' the player.
                    writer.WriteLine("Location Type: " & Ar_Objects(ID, 1))
                    writer.WriteLine("Location Type ID: " & Ar_Objects(ID, 2))
                    writer.WriteLine("Location Name: " & Ar_Objects(ID, 3))
                    writer.WriteLine("Location X: " & Ar_Objects(ID, 4))
                    writer.WriteLine("Location Y: " & Ar_Objects(ID, 5))
                    writer.WriteLine("Location Z: " & Ar_Objects(ID, 6))
                    writer.WriteLine("Location Distance to Player: " & Ar_Objects(ID, 7))
                End If

                writer.WriteLine("------------------------------------------------")

                ' Both error strings are written unchanged. With the default empty values they
                ' give blank lines between the separators.
                writer.WriteLine(errIn)

                writer.WriteLine("------------------------------------------------")

                writer.WriteLine(errStr)
            End Using
        Catch ex As Exception
            ' Critical style with OK only, so the user must dismiss it before going on.
            MsgBox("Creating Status Report failed! Exception: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ERROR MESSAGE")
        End Try

    End Sub

End Module
