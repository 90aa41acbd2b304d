' Takes a journal Loadout entry from JEntry and stores its ship data in CurrentShip, skipping
' fighters and SRVs. The type name and ID are looked up in Ar_DBShips, then the ship JSON and the
' player ship are updated.
Partial Module MD_Journal

#Region "Event_Loadout"
    Sub Event_Loadout()

        'copy loadout data 
        If Timestamp >= LastTimeStampProcessed Then
            LastTimeStampProcessed = Timestamp
        End If

        Dim Shipname As String = UCase(JEntry("ShipName"))
        Dim ShipIdent As String = UCase(JEntry("ShipIdent"))
        Dim ShipID As Long = Convert.ToInt64(JEntry("ShipID"))
        Dim ShipCode As String = UCase(JEntry("Ship"))
        Dim ShipRebuy As Decimal = JEntry("Rebuy")
        Dim ShipHullValue As Decimal = JEntry("HullValue")

        Dim ShipModulesValue As Decimal = JEntry("ModulesValue")
        Dim ShipModules = JEntry("Modules")

        Dim ShipMass As Decimal = TryCDec(JEntry("UnladenMass"), 0)
        Dim ShipJumpRange As Decimal = TryCDec(JEntry("MaxJumpRange"), 0)
        Dim ShipCargoCap As Decimal = TryCDec(JEntry("CargoCapacity"), 0)
        Dim ShipFuelTankObj
        Dim ShipFuelCap As Decimal
        Try
            ' FuelCapacity may be an object with Main and Reserve fields; if reading Main fails,
            ' the catch reads FuelCapacity as a plain number.
            ShipFuelTankObj = JEntry("FuelCapacity")
            ShipFuelCap = TryCDec(ShipFuelTankObj("Main"), 0)
            Dim shipFuelReserve As Decimal = TryCDec(ShipFuelTankObj("Reserve"), 0)
        Catch ex As Exception
            ShipFuelCap = TryCDec(JEntry("FuelCapacity"), 0)
        End Try

        ' All fields are read before this check, but a fighter or SRV entry changes no state.
        If ShipCode.Contains("FIGHTER") Or ShipCode.Contains("SRV") Then Exit Sub
        'update actual ship in "commander table"

        With CurrentShip
            .ShipID = ShipID
            .ShipName = Shipname
            .ShipRebuy = ShipRebuy
            .ShipHullValue = ShipHullValue
            .ShipModulesValue = ShipModulesValue
            .ShipModules = ShipModules
            .ShipJsonData = JsonStr
            .ShipIdent = ShipIdent
            .ShipSize = ShipMass
            .JumpMaxRange = ShipJumpRange
            .CargoSize = ShipCargoCap
            .MaxFuelCapacity = ShipFuelCap
            ' Set only while still zero. For example, mass 100, fuel 16, cargo 64 and maximum
            ' range 30 give 100/180*30 ≈ 16.67.
            If .JumpMinRange = 0 Then .JumpMinRange = .ShipSize / (.ShipSize + .MaxFuelCapacity + .CargoSize) * .JumpMaxRange

        End With

        For i As Long = 1 To AzShips
            ' Column 6 is compared with the upper-cased code and the first match wins; with no
            ' match, the previous type stays.
            If Ar_DBShips(i, 6) = ShipCode Then
                CurrentShip.ShipTypeID = Ar_DBShips(i, 1)
                CurrentShip.ShipType = Ar_DBShips(i, 2)
                Exit For
            End If
        Next

        Update_ShipData_Json()
        UpdatePlayerShip(0)


    End Sub
#End Region

End Module
