' The shopping panel's list, through its own routines on the program's goods and element tables: a
' commodity and a material whose IDs are the same number (gold and germanium are both 5), the
' material's location found at a place the commander stored, and a row removed with its icon.
<Collection("Main program state")>
Public Class ShoppingTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "shoptest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Root)
        My.Computer.FileSystem.CopyDirectory(Path.Combine(StartRulesTests.BuildDir(), "TDM"), Path.Combine(Root, "TDM"))
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.SGPath = Root
        MD_VELRELIN_Vars.Player.Folder = Root
        MD_VELRELIN_Vars.VELRELIN_LanguageID = 0
        Ablauf_Startprozedur.Check_Databases()
        MD_Import_DBs.IMP_DBGoods()
        MD_Import_DBs.IMP_LANG_Elements()

        ' The commander in Sol, with no market, bubble or scanned body around; one stored place in
        ' Sol whose note names germanium.
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.Ar_StarDistance = New Object() {0, 0}
        MD_VELRELIN_Vars.AzDBRegMarkets = 0
        MD_VELRELIN_Vars.Ar_DBRegMarkets = New Object(0, 40) {}
        MD_VELRELIN_Vars.ArData_Stock = New Decimal(MD_VELRELIN_Vars.AzGoods, 0) {}
        MD_VELRELIN_Vars.Ar_StationBubble = Nothing
        MD_VELRELIN_Vars.AzCartoBodies = 0
        MD_VELRELIN_Vars.AzStore = 1
        MD_VELRELIN_Vars.Ar_DBStore = New Object(1, 13) {}
        Dim place = New Object() {Nothing, 1, "", 1, 1, "", "SOL", 0, "FARSEER INC", "Germanium"}
        For c = 1 To 9
            MD_VELRELIN_Vars.Ar_DBStore(1, c) = place(c)
        Next
        MD_VELRELIN_Vars.AzShopping = 0
    End Sub

    ' The commodity and the material in the list, as the panel shows them: the material at the
    ' stored place that names it. Its icon removes the material, and the commodity stays.
    <Fact>
    Sub ShoppingList_AMaterialWithACommoditysIDIsFoundAndRemovedOnItsOwn()
        Using panel As New Panel_Shopping()
            panel.AddCommodity(5, 1)
            panel.AddElementItem(5, "GERMANIUM", 1)
            panel.Sort_ShoppingList()
            panel.Show_ShoppingList()

            Dim row = Enumerable.Range(1, 2).Single(Function(r) panel.Controls.Find("SHOP_Name" & r, True)(0).Text = "GERMANIUM")
            Assert.Equal("SOL : FARSEER INC", panel.Controls.Find("LOC_Location" & row, True)(0).Text)

            FlightPlanTests.Click(panel, "SHOP_Icon" & row)
            Assert.Equal(1, MD_VELRELIN_Vars.AzShopping)
            Assert.Equal({1, 5}, {CInt(MD_VELRELIN_Vars.Ar_Shopping(1, 1)), CInt(MD_VELRELIN_Vars.Ar_Shopping(1, 2))})
        End Using
    End Sub

End Class
