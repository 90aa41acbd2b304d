' Fills the fleet carrier part of the personal panel from the shared Stats fields and opens the
' camera panel when the carrier picture or a crew picture is clicked. Show_FleetCarrier writes the
' carrier picture and figures, then runs the same block once for each of eleven crew roles,
' setting a portrait, a name and a coloured status from that role's Activated, Enabled and
' CrewName fields. The click handlers read the same Activated and CrewName fields, put a name in
' CameraObject and a caller tag in CameraPanelUsedBy, hide this form by zero opacity and show
' Panel_Camera. When CarrierID equals Nothing, Show_FleetCarrier only sets CatInfo, and every
' carrier control keeps whatever it showed before.
Imports System.IO

Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

#Region "Show Panels"

#End Region

#Region "Show Data"

    Public Sub Show_FleetCarrier()

        ' Reused as the temporary source for every picture below; each source is copied into a new
        ' Bitmap before it is put on a control.
        Dim rsImage As Bitmap = Nothing

        ' Set before the CarrierID test, so the category changes even when no carrier data is
        ' written.
        CatInfo = "FleetCarrier"

        ' Nothing here is the default of CarrierID's type, so the whole display is skipped until a
        ' carrier ID has been stored.
        If Stats.CarrierID <> Nothing Then

            ' Looks for a per-carrier picture named after the ID; for example, ID 3701 gives
            ' Player.Folder\SHIPS\3701.png.
            If File.Exists(Player.Folder & "\SHIPS\" & CStr(Stats.CarrierID) & ".png") Then
                ' The backslashes are swapped for the platform separator only in the path handed
                ' to FromFile.
                rsImage = System.Drawing.Image.FromFile((Player.Folder & "\SHIPS\" & CStr(Stats.CarrierID) & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            Else
                ' Stock station picture used when the carrier has no saved picture of its own.
                rsImage = System.Drawing.Image.FromFile((AppPath & "\GFX\Stations\20.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
            End If

            ' Copying into a new Bitmap lets the loaded source be disposed on the next line;
            ' Image.FromFile keeps the file locked until its image is disposed.
            PIC_Carrier.Image = New Bitmap(rsImage)
            ' Safe to dispose only because the control now holds the copy, not rsImage itself.
            rsImage.Dispose()
            ' Name and callsign share one label, separated by " / ".
            Value_CarrierName.Text = Stats.CarrierName & " / " & Stats.CarrierCallsign

            ' The raw docking value from Stats is passed through CheckLang before it is shown.
            Value_CarrierDockAccess.Text = CheckLang(Stats.CarrierDocking)

            ' Each boolean flag becomes the localized CL_Yes or CL_No text rather than True or
            ' False.
            If Stats.CarrierNotorious = True Then
                Value_CarrierNotorious.Text = CL_Yes
            Else
                Value_CarrierNotorious.Text = CL_No
            End If

            ' Fuel level followed by the localized units word, for example "800 " & CL_Units.
            Value_CarrierFuel.Text = Stats.CarrierFuelLevel & " " & CL_Units

            ' Current range first, then maximum; values 250 and 500 show as "250 / 500".
            Value_CarrierJumpRange.Text = Stats.CarrierJumpRangeActual & " / " & Stats.CarrierJumpRangeMax
            Value_CarrierStorage.Text = Stats.CarrierStorageSpace & " " & CL_Units

            ' "#,##0" groups thousands and drops decimals with rounding; in an English culture
            ' 1234567.6 shows as "1,234,568 CR.".
            Value_CarrierBalance.Text = Format(Stats.CarrierBalance, "#,##0") & " CR."

            If Stats.CarrierDecommission = True Then
                Value_CarrierDecommission.Text = CL_Yes
            Else
                Value_CarrierDecommission.Text = CL_No
            End If

            ' These status boxes are centred before any status text is written into them below.
            Status_CarrierCrewCaptain.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewBlackmarket.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewFuel.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewCommodities.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewExploration.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewOutfitting.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewRearm.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewRefuel.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewRepair.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewShipyard.SelectionAlignment = HorizontalAlignment.Center
            Status_CarrierCrewVoucher.SelectionAlignment = HorizontalAlignment.Center

            'Captain
            If Stats.CarrierCP_Activated = True Then
                ' Portrait file name is the crew name with every space removed, so "Dock Master"
                ' looks for AppPath\CREW\DockMaster.png; when that file is missing the built-in
                ' avatar resource is used instead.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierCP_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierCP_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                ' Same copy-into-new-Bitmap step as the carrier picture, so the control holds its
                ' own bitmap.
                PIC_CarrierCrewCaptain.Image = New Bitmap(rsImage)
                Value_CarrierCrewCaptain.Text = Stats.CarrierCP_CrewName

                ' Three outcomes per role: activated and enabled gives green CL_Enabled, activated
                ' but not enabled gives red CL_Disabled, and not activated gives red CL_Inactive.
                If Stats.CarrierCP_Enabled = True Then
                    Status_CarrierCrewCaptain.ForeColor = Color.LimeGreen
                    Status_CarrierCrewCaptain.Text = CL_Enabled
                Else
                    Status_CarrierCrewCaptain.ForeColor = Color.Red
                    Status_CarrierCrewCaptain.Text = CL_Disabled
                End If
            Else
                ' A role that is not activated shows the close icon and CL_None as its name,
                ' whatever its Enabled flag holds.
                PIC_CarrierCrewCaptain.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewCaptain.Text = CL_None

                Status_CarrierCrewCaptain.ForeColor = Color.Red
                Status_CarrierCrewCaptain.Text = CL_Inactive
            End If

            'Blackmarket
            If Stats.CarrierBM_Activated = True Then
                ' Black-market role, keyed on the BM fields, with the same file-name rule and
                ' avatar fallback as the captain.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierBM_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierBM_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewBlackmarket.Image = New Bitmap(rsImage)
                ' The name is shown as stored, with its spaces; only the file lookup removes them.
                Value_CarrierCrewBlackmarket.Text = Stats.CarrierBM_CrewName

                If Stats.CarrierBM_Enabled = True Then
                    Status_CarrierCrewBlackmarket.ForeColor = Color.LimeGreen
                    Status_CarrierCrewBlackmarket.Text = CL_Enabled
                Else
                    Status_CarrierCrewBlackmarket.ForeColor = Color.Red
                    Status_CarrierCrewBlackmarket.Text = CL_Disabled
                End If
            Else
                PIC_CarrierCrewBlackmarket.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewBlackmarket.Text = CL_None

                Status_CarrierCrewBlackmarket.ForeColor = Color.Red
                Status_CarrierCrewBlackmarket.Text = CL_Inactive
            End If

            'Fuel
            If Stats.CarrierCF_Activated = True Then
                ' Fuel role uses the CF fields; a CF crew name with no matching portrait file
                ' falls back to the avatar.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierCF_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierCF_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewFuel.Image = New Bitmap(rsImage)
                Value_CarrierCrewFuel.Text = Stats.CarrierCF_CrewName

                ' Green text only when the role is both activated and enabled.
                If Stats.CarrierCF_Enabled = True Then
                    Status_CarrierCrewFuel.ForeColor = Color.LimeGreen
                    Status_CarrierCrewFuel.Text = CL_Enabled
                Else
                    Status_CarrierCrewFuel.ForeColor = Color.Red
                    Status_CarrierCrewFuel.Text = CL_Disabled
                End If
            Else
                ' Inactive fuel role: close icon, CL_None name and red CL_Inactive text.
                PIC_CarrierCrewFuel.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewFuel.Text = CL_None

                Status_CarrierCrewFuel.ForeColor = Color.Red
                Status_CarrierCrewFuel.Text = CL_Inactive
            End If

            'Commodities
            If Stats.CarrierCM_Activated = True Then
                ' Commodities role uses the CM fields and the same portrait lookup.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierCM_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierCM_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewCommodities.Image = New Bitmap(rsImage)
                Value_CarrierCrewCommodities.Text = Stats.CarrierCM_CrewName

                If Stats.CarrierCM_Enabled = True Then
                    Status_CarrierCrewCommodities.ForeColor = Color.LimeGreen
                    Status_CarrierCrewCommodities.Text = CL_Enabled
                Else
                    Status_CarrierCrewCommodities.ForeColor = Color.Red
                    Status_CarrierCrewCommodities.Text = CL_Disabled
                End If
            Else
                ' As for every role, an inactive commodities role never touches the CREW folder.
                PIC_CarrierCrewCommodities.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewCommodities.Text = CL_None

                Status_CarrierCrewCommodities.ForeColor = Color.Red
                Status_CarrierCrewCommodities.Text = CL_Inactive
            End If

            'Exploration
            If Stats.CarrierEx_Activated = True Then
                ' Exploration role uses the Ex fields.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierEx_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierEx_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewExploration.Image = New Bitmap(rsImage)
                Value_CarrierCrewExploration.Text = Stats.CarrierEx_CrewName

                If Stats.CarrierEx_Enabled = True Then
                    Status_CarrierCrewExploration.ForeColor = Color.LimeGreen
                    Status_CarrierCrewExploration.Text = CL_Enabled
                Else
                    Status_CarrierCrewExploration.ForeColor = Color.Red
                    Status_CarrierCrewExploration.Text = CL_Disabled
                End If
            Else
                PIC_CarrierCrewExploration.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewExploration.Text = CL_None

                Status_CarrierCrewExploration.ForeColor = Color.Red
                Status_CarrierCrewExploration.Text = CL_Inactive
            End If

            'Outfitting
            If Stats.CarrierOF_Activated = True Then
                ' Outfitting role uses the OF fields.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierOF_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierOF_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewOutfitting.Image = New Bitmap(rsImage)
                Value_CarrierCrewOutfitting.Text = Stats.CarrierOF_CrewName

                If Stats.CarrierOF_Enabled = True Then
                    Status_CarrierCrewOutfitting.ForeColor = Color.LimeGreen
                    Status_CarrierCrewOutfitting.Text = CL_Enabled
                Else
                    Status_CarrierCrewOutfitting.ForeColor = Color.Red
                    Status_CarrierCrewOutfitting.Text = CL_Disabled
                End If
            Else
                PIC_CarrierCrewOutfitting.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewOutfitting.Text = CL_None

                Status_CarrierCrewOutfitting.ForeColor = Color.Red
                Status_CarrierCrewOutfitting.Text = CL_Inactive
            End If

            'Rearm
            If Stats.CarrierRA_Activated = True Then
                ' Rearm role uses the RA fields.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierRA_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierRA_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewRearm.Image = New Bitmap(rsImage)
                Value_CarrierCrewRearm.Text = Stats.CarrierRA_CrewName

                If Stats.CarrierRA_Enabled = True Then
                    Status_CarrierCrewRearm.ForeColor = Color.LimeGreen
                    Status_CarrierCrewRearm.Text = CL_Enabled
                Else
                    Status_CarrierCrewRearm.ForeColor = Color.Red
                    Status_CarrierCrewRearm.Text = CL_Disabled
                End If
            Else
                PIC_CarrierCrewRearm.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewRearm.Text = CL_None

                Status_CarrierCrewRearm.ForeColor = Color.Red
                Status_CarrierCrewRearm.Text = CL_Inactive
            End If

            'Refuel
            If Stats.CarrierRF_Activated = True Then
                ' Refuel role uses the RF fields, separate from the CF fields that drive the fuel
                ' role above.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierRF_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierRF_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewRefuel.Image = New Bitmap(rsImage)
                Value_CarrierCrewRefuel.Text = Stats.CarrierRF_CrewName

                If Stats.CarrierRF_Enabled = True Then
                    Status_CarrierCrewRefuel.ForeColor = Color.LimeGreen
                    Status_CarrierCrewRefuel.Text = CL_Enabled
                Else
                    Status_CarrierCrewRefuel.ForeColor = Color.Red
                    Status_CarrierCrewRefuel.Text = CL_Disabled
                End If
            Else
                PIC_CarrierCrewRefuel.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewRefuel.Text = CL_None

                Status_CarrierCrewRefuel.ForeColor = Color.Red
                Status_CarrierCrewRefuel.Text = CL_Inactive
            End If

            'Repair
            If Stats.CarrierRP_Activated = True Then
                ' Repair role uses the RP fields.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierRP_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierRP_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewRepair.Image = New Bitmap(rsImage)
                Value_CarrierCrewRepair.Text = Stats.CarrierRP_CrewName

                If Stats.CarrierRP_Enabled = True Then
                    Status_CarrierCrewRepair.ForeColor = Color.LimeGreen
                    Status_CarrierCrewRepair.Text = CL_Enabled
                Else
                    Status_CarrierCrewRepair.ForeColor = Color.Red
                    Status_CarrierCrewRepair.Text = CL_Disabled
                End If
            Else
                PIC_CarrierCrewRepair.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewRepair.Text = CL_None

                Status_CarrierCrewRepair.ForeColor = Color.Red
                Status_CarrierCrewRepair.Text = CL_Inactive
            End If

            'Shipyard
            If Stats.CarrierSY_Activated = True Then
                ' Shipyard role uses the SY fields.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierSY_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierSY_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewShipyard.Image = New Bitmap(rsImage)
                Value_CarrierCrewShipyard.Text = Stats.CarrierSY_CrewName

                If Stats.CarrierSY_Enabled = True Then
                    Status_CarrierCrewShipyard.ForeColor = Color.LimeGreen
                    Status_CarrierCrewShipyard.Text = CL_Enabled
                Else
                    Status_CarrierCrewShipyard.ForeColor = Color.Red
                    Status_CarrierCrewShipyard.Text = CL_Disabled
                End If
            Else
                PIC_CarrierCrewShipyard.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewShipyard.Text = CL_None

                Status_CarrierCrewShipyard.ForeColor = Color.Red
                Status_CarrierCrewShipyard.Text = CL_Inactive
            End If

            'Voucher
            If Stats.CarrierVo_Activated = True Then
                ' Voucher role uses the Vo fields and is the last of the eleven role blocks.
                If File.Exists(AppPath & "\CREW\" & Replace(Stats.CarrierVo_CrewName, " ", "") & ".png") = True Then
                    rsImage = System.Drawing.Image.FromFile((AppPath & "\CREW\" & Replace(Stats.CarrierVo_CrewName, " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Else
                    rsImage = My.Resources.avatar
                End If

                PIC_CarrierCrewVoucher.Image = New Bitmap(rsImage)
                Value_CarrierCrewVoucher.Text = Stats.CarrierVo_CrewName

                If Stats.CarrierVo_Enabled = True Then
                    Status_CarrierCrewVoucher.ForeColor = Color.LimeGreen
                    Status_CarrierCrewVoucher.Text = CL_Enabled
                Else
                    Status_CarrierCrewVoucher.ForeColor = Color.Red
                    Status_CarrierCrewVoucher.Text = CL_Disabled
                End If
            Else
                ' Same inactive display as the other roles, so all eleven rows look alike when no
                ' crew is hired.
                PIC_CarrierCrewVoucher.Image = New Bitmap(My.Resources.close)
                Value_CarrierCrewVoucher.Text = CL_None

                Status_CarrierCrewVoucher.ForeColor = Color.Red
                Status_CarrierCrewVoucher.Text = CL_Inactive
            End If

        End If

    End Sub

#End Region

#Region "Get Data"

#End Region

#Region "Open Panels"

    ''' <summary>
    ''' One handler serves all eleven crew pictures; it finds the clicked role by comparing the
    ''' sender's Name with each picture's Name.
    ''' </summary>
    Private Sub PIC_CarrierCrew_Click(sender As Object, e As EventArgs) Handles PIC_CarrierCrewShipyard.Click, PIC_CarrierCrewVoucher.Click, PIC_CarrierCrewBlackmarket.Click, PIC_CarrierCrewCommodities.Click, PIC_CarrierCrewRepair.Click, PIC_CarrierCrewRearm.Click, PIC_CarrierCrewRefuel.Click, PIC_CarrierCrewCaptain.Click, PIC_CarrierCrewFuel.Click, PIC_CarrierCrewOutfitting.Click, PIC_CarrierCrewExploration.Click

        ' The sender is held as a Control only so that its Name can be read for those comparisons.
        Dim tSF As Control = sender

        ' The click sound plays before any check, so it is heard even when the handler then exits
        ' without opening anything.
        Call Play_Click()

        ' The tests are separate Ifs, not ElseIf; each compares against a different picture's
        ' Name, and a match on a role that is not activated leaves the handler at once.
        If tSF.Name = PIC_CarrierCrewVoucher.Name Then
            If Stats.CarrierVo_Activated = True Then
                ' The crew name as stored, spaces kept, is what the camera panel receives for the
                ' voucher role.
                CameraObject = Stats.CarrierVo_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Shipyard picture: only an activated role passes its crew name on.
        If tSF.Name = PIC_CarrierCrewShipyard.Name Then
            If Stats.CarrierSY_Activated = True Then
                CameraObject = Stats.CarrierSY_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Repair picture, same rule with the RP fields.
        If tSF.Name = PIC_CarrierCrewRepair.Name Then
            If Stats.CarrierRP_Activated = True Then
                CameraObject = Stats.CarrierRP_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Refuel picture, RF fields.
        If tSF.Name = PIC_CarrierCrewRefuel.Name Then
            If Stats.CarrierRF_Activated = True Then
                CameraObject = Stats.CarrierRF_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Rearm picture, RA fields.
        If tSF.Name = PIC_CarrierCrewRearm.Name Then
            If Stats.CarrierRA_Activated = True Then
                CameraObject = Stats.CarrierRA_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Outfitting picture, OF fields.
        If tSF.Name = PIC_CarrierCrewOutfitting.Name Then
            If Stats.CarrierOF_Activated = True Then
                CameraObject = Stats.CarrierOF_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Fuel picture, CF fields.
        If tSF.Name = PIC_CarrierCrewFuel.Name Then
            If Stats.CarrierCF_Activated = True Then
                CameraObject = Stats.CarrierCF_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Exploration picture, Ex fields.
        If tSF.Name = PIC_CarrierCrewExploration.Name Then
            If Stats.CarrierEx_Activated = True Then
                CameraObject = Stats.CarrierEx_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Commodities picture, CM fields.
        If tSF.Name = PIC_CarrierCrewCommodities.Name Then
            If Stats.CarrierCM_Activated = True Then
                CameraObject = Stats.CarrierCM_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Captain picture, CP fields.
        If tSF.Name = PIC_CarrierCrewCaptain.Name Then
            If Stats.CarrierCP_Activated = True Then
                CameraObject = Stats.CarrierCP_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Black-market picture, BM fields; after this last test CameraObject holds the clicked
        ' role's crew name.
        If tSF.Name = PIC_CarrierCrewBlackmarket.Name Then
            If Stats.CarrierBM_Activated = True Then
                CameraObject = Stats.CarrierBM_CrewName
            Else
                Exit Sub
            End If
        End If

        ' Opacity 0 hides this form from view while leaving it open; CameraObject and the
        ' CameraPanelUsedBy tag are both set before Show, so they are already in place when the
        ' camera panel appears.
        Me.Opacity = 0
        CameraPanelUsedBy = "CarrierCrew"
        Panel_Camera.Show()

    End Sub

    ''' <summary>
    ''' Unlike the crew handler, this one plays no click sound and does not check CarrierID, so it
    ''' opens the camera with whatever CarrierName currently holds.
    ''' </summary>
    Private Sub PIC_Carrier_Click(sender As Object, e As EventArgs) Handles PIC_Carrier.Click

        CameraObject = Stats.CarrierName
        Me.Opacity = 0
        ' A different tag from the crew handler's "CarrierCrew" marks this as the carrier case for
        ' the shared camera panel.
        CameraPanelUsedBy = "FleetCarrier"
        Panel_Camera.Show()

    End Sub

#End Region


End Class
