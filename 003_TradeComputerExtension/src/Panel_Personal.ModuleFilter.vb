' Builds the module list and ship summary for the current ship on this panel. The ship's JSON
' record is found in Ar_ShipData by ShipID, and its modules are sorted into four categories in a
' DataTable. The view is filtered by whichever category button carries the highlight colour, then
' copied into Ar_Modules and Ar_ModuleCat, with AzModules holding the count. The same record fills
' the summary labels and the ship picture. Show_Modules is called last in both branches to draw
' the list from those shared arrays.
Imports System.IO
Imports Newtonsoft.Json

Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    Public Sub Filter_Modules()
        Dim Module_Entry
        Dim IZ As Integer = 0
        Dim ShipExists As Boolean = False
        Dim ShipImg As Bitmap
        Dim PoS As Integer
        Dim IZS, CleanModule As String
        Dim Pa_F As String = ""

        ' The search starts at index 1, so slot 0 is never read, and empty slots are skipped. Exit
        ' For leaves Module_Entry on the match, while ShipExists guards against using the last
        ' entry parsed when none matched.
        For i4 = 1 To MD_VELRELIN_Vars.Ar_ShipData.Length - 1
            If IsNothing(MD_VELRELIN_Vars.Ar_ShipData(i4)) = False Then
                Module_Entry = JsonConvert.DeserializeObject(Of Object)(MD_VELRELIN_Vars.Ar_ShipData(i4))
                If Module_Entry("ShipID") = MD_VELRELIN_Vars.CurrentShip.ShipID Then
                    ShipExists = True
                    Exit For
                End If
            End If
        Next
        If ShipExists = True Then

            ' Text fields are upper-cased for display. Rebuy, hull, module value and cargo go
            ' through CDec or CInt, which throw on text that cannot convert. Jump, mass and fuel
            ' go through TryCDec with 0 as its second argument.
            Dim Paint_ShipName As String = UCase(Module_Entry("ShipName"))
            Dim Paint_Ship As String = UCase(Module_Entry("Ship"))
            Dim Paint_ShipIdent As String = UCase(Module_Entry("ShipIdent"))
            Dim PAint_BuyPrice As Decimal = CDec(Module_Entry("Rebuy"))
            Dim PAint_ShipValue As Decimal = CDec(Module_Entry("HullValue"))
            Dim PAint_ModuleValue As Decimal = CDec(Module_Entry("ModulesValue"))
            Dim PAint_Modules = Module_Entry("Modules")
            Dim PAint_ShipRange As Double = TryCDec(Module_Entry("MinJump"), 0)
            Dim PAint_ShipRangeMax As Double = TryCDec(Module_Entry("MaxJumpRange"), 0)
            Dim PAint_ShipMass As Decimal = TryCDec(Module_Entry("UnladenMass"), 0)
            Dim PAint_ShipFuel As Decimal = TryCDec(Module_Entry("FuelCapacity")("Main"), 0)
            Dim PAint_ShipCargo As Integer = CInt(Module_Entry("CargoCapacity"))
            Dim PAint_ShipTypeID As Integer = Module_Entry("ShipTypeID")

            Dim MDT As New DataTable
            MDT.Columns.Add("Slot")
            MDT.Columns.Add("Item")
            MDT.Columns.Add("Cat", GetType(Integer))
            MDT.Columns.Add("Module", GetType(Object))
            ' Slot and item names are upper-cased so the tests ignore case. INT_ items in one of
            ' the eight listed core slots get category 1 and other INT_ items get 2. HPT_ items
            ' get 4 when the slot name contains TINY and 3 otherwise. An item containing both
            ' prefixes ends up in an HPT_ category because that test runs second.
            For i = 0 To PAint_Modules.count - 1
                PoS = 0
                IZS = UCase(PAint_Modules(i)("Slot"))
                CleanModule = UCase(PAint_Modules(i)("Item"))
                If CleanModule.Contains("INT_") = True Then
                    If IZS = UCase("ARMOUR") Or IZS = UCase("POWERPLANT") Or IZS = UCase("MAINENGINES") Or IZS = UCase("FRAMESHIFTDRIVE") Or IZS = UCase("POWERDISTRIBUTOR") Or IZS = UCase("LIFESUPPORT") Or IZS = UCase("RADAR") Or IZS = UCase("FUELTANK") Then
                        PoS = 1
                    Else
                        PoS = 2
                    End If
                End If
                If CleanModule.Contains("HPT_") = True Then
                    If IZS.Contains("TINY") = True Then
                        PoS = 4
                    Else
                        PoS = 3
                    End If
                End If

                ' Items matching neither prefix keep category 0 and are left out. The raw module
                ' object is kept in the row for drawing later.
                If PoS <> 0 Then
                    MDT.Rows.Add({IZS, CleanModule, PoS, PAint_Modules(i)})
                End If
            Next

            ' With no button highlighted the filter stays empty and all categories show. If
            ' several are highlighted, the later test wins.
            If BTN_CoreInternal.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then Pa_F = "Cat = 1"
            If BTN_OptionalInternal.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then Pa_F = "Cat = 2"
            If BTN_Hardpoints.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then Pa_F = "Cat = 3"
            If BTN_UtilityMounts.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then Pa_F = "Cat = 4"

            dv_stand = MDT.DefaultView
            dv_stand.Sort = "Cat ASC"
            dv_stand.RowFilter = Pa_F

            Dim dt_stand As DataTable = dv_stand.ToTable()

            AzModules = dt_stand.Rows.Count
            ' Both arrays get upper bound AzModules, one slot more than the rows copied. They are
            ' filled in the sorted order of the view.
            Ar_Modules = New Object(AzModules) {}
            ReDim Ar_ModuleCat(AzModules)

            For Each row As DataRow In dt_stand.Rows
                Ar_Modules(IZ) = row.Item(3)
                Ar_ModuleCat(IZ) = CInt(row.Item(2))
                IZ = IZ + 1
            Next

            ' Up to four entries hide the scroll bar. With 10 entries, Maximum becomes 6.
            If AzModules < 5 Then
                SB_Modules.Maximum = 0
                SB_Modules.Value = 0
                SB_Modules.Visible = False
            Else
                SB_Modules.Maximum = AzModules - 4
                SB_Modules.Value = 0
                SB_Modules.Visible = True
            End If

            ' A per-ship PNG in the player's SHIPS folder comes first, named by ship ID and the
            ' upper-cased type without spaces. Otherwise the stock picture for the type ID is
            ' used.
            If File.Exists(MD_VELRELIN_Vars.Player.Folder & "\SHIPS\ID" & MD_VELRELIN_Vars.CurrentShip.ShipID & "_" & Replace(UCase(MD_VELRELIN_Vars.CurrentShip.ShipType), " ", "") & ".png") Then
                ShipImg = Bitmap.FromFile((MD_VELRELIN_Vars.Player.Folder & "\SHIPS\ID" & MD_VELRELIN_Vars.CurrentShip.ShipID & "_" & Replace(UCase(MD_VELRELIN_Vars.CurrentShip.ShipType), " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            Else
                ShipImg = Bitmap.FromFile((MD_VELRELIN_Vars.AppPath & "\GFX\Ships\Ship" & MD_VELRELIN_Vars.CurrentShip.ShipTypeID & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
            End If
            ' Copying into a new Bitmap and disposing the one from FromFile releases the lock that
            ' FromFile keeps on the image file.
            ShipPic.Image = New Bitmap(ShipImg)
            ShipImg.Dispose()
            If Paint_ShipIdent <> "" Then
                Value_ShipNameID.Text = Paint_ShipName & " [" & Paint_ShipIdent & "]"
            Else
                Value_ShipNameID.Text = Paint_ShipName
            End If
            Value_ShipTypeName.Text = MD_VELRELIN_Vars.Ar_DBShips(PAint_ShipTypeID, 2)
            Value_ShipMass.Text = Math.Round(PAint_ShipMass, 2) & " T"
            ' Column 3 of the ship table holds the pad size letter. Any other value leaves the pad
            ' label unchanged.
            If MD_VELRELIN_Vars.Ar_DBShips(PAint_ShipTypeID, 3) = "L" Then Value_ShipPad.Text = CL_Large
            If MD_VELRELIN_Vars.Ar_DBShips(PAint_ShipTypeID, 3) = "M" Then Value_ShipPad.Text = MD_VELRELIN_Vars.CL_Med
            If MD_VELRELIN_Vars.Ar_DBShips(PAint_ShipTypeID, 3) = "S" Then Value_ShipPad.Text = CL_Small
            Value_ShipCargo.Text = PAint_ShipCargo & " T"
            Value_ShipFuel.Text = Math.Round(PAint_ShipFuel, 2) & " T"
            Value_ShipRanges.Text = PAint_ShipRange & " " & MD_VELRELIN_Vars.CL_ly & " / " & Math.Round(PAint_ShipRangeMax, 2) & " " & MD_VELRELIN_Vars.CL_ly
            ' The value shown is hull plus modules, so 1500000 and 250000 show as 1,750,000 using
            ' the culture's group separator. The rebuy price follows.
            Value_ShipValues.Text = Format(PAint_ShipValue + PAint_ModuleValue, "#,##0") & " CR. / " & Format(PAint_BuyPrice, "#,##0") & " CR."

        Else
            ShipPic.Image = Nothing
            Value_ShipNameID.Text = "-"
            Value_ShipTypeName.Text = "-"
            Value_ShipMass.Text = "-"
            Value_ShipPad.Text = "-"
            Value_ShipCargo.Text = "-"
            Value_ShipFuel.Text = "-"
            Value_ShipRanges.Text = "-"
            Value_ShipValues.Text = "-"
            ' Only the count is reset here, and the module arrays and scroll bar keep their
            ' previous state.
            AzModules = 0
        End If
        Show_Modules()
    End Sub
End Class
