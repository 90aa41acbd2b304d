Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'rMarkets
    Public Sub Transferring_RMarkets_Database()

        If File.Exists(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_RMarkets.db") Then
            If MD_VELRELIN_Vars.AzIMPMarkets > 0 Then
                Dim WV, Wx As Integer
                Dim WRstr1 As Object
                Dim ColName As String
                STA_Markets.Text = "PROCESSING"
                STA_Markets.ForeColor = Color.White
                ENT_Markets.ForeColor = Color.White
                Application.DoEvents()

                Wx = 0
                ' Row 0 and column 0 stay unused. Kept rows are packed from row 1 by Wx, so only
                ' the first Wx rows hold data.
                WRstr1 = New Object(MD_VELRELIN_Vars.AzIMPMarkets, UBound(MD_VELRELIN_Vars.Ar_IMPMarkets, 2)) {}

                For WV = 1 To MD_VELRELIN_Vars.AzIMPMarkets
                    ' The DoEvents calls let the stop control run. Transfer_Halted is checked once
                    ' per row, and a stop returns before the transfer call, so nothing is written.
                    If MD_VELRELIN_Vars.Transfer_Halted = True Then
                        Exit Sub
                    End If

                    ENT_Markets.Text = Format(WV, "###,###,###,##0")
                    Application.DoEvents()

                    ' A row with an empty column 2 is dropped, not blanked, and Wx does not count
                    ' it.
                    If MD_VELRELIN_Vars.Ar_IMPMarkets(WV, 2) <> "" Then

                        Application.DoEvents()

                        Wx = Wx + 1

                        For WF As Integer = 1 To UBound(MD_VELRELIN_Vars.Ar_IMPMarkets, 2)
                            WRstr1(Wx, WF) = MD_VELRELIN_Vars.Ar_IMPMarkets(WV, WF)
                        Next

                        ' A doubled quote becomes one, so A''B is stored as A'B.
                        If WRstr1(Wx, 2).ToString.Contains("''") Then
                            WRstr1(Wx, 2) = Replace(WRstr1(Wx, 2), "''", "'")
                        End If

                        If IsDBNull(WRstr1(Wx, 20)) Then
                            WRstr1(Wx, 20) = 0
                        End If
                        If IsDBNull(WRstr1(Wx, 23)) Then
                            WRstr1(Wx, 23) = 0
                        End If
                        If IsDBNull(WRstr1(Wx, 24)) Then
                            WRstr1(Wx, 24) = 0
                        End If
                        If IsDBNull(WRstr1(Wx, 25)) Then
                            WRstr1(Wx, 25) = 0
                        End If
                        If IsDBNull(WRstr1(Wx, 26)) Then
                            WRstr1(Wx, 26) = ""
                        End If
                        If IsDBNull(WRstr1(Wx, 27)) Then
                            WRstr1(Wx, 27) = ""
                        End If
                        If IsDBNull(WRstr1(Wx, 28)) Then
                            WRstr1(Wx, 28) = ""
                        End If
                        If IsDBNull(WRstr1(Wx, 29)) Then
                            WRstr1(Wx, 29) = ""
                        End If
                        If IsDBNull(WRstr1(Wx, 30)) Then
                            WRstr1(Wx, 30) = ""
                        End If
                        If IsDBNull(WRstr1(Wx, 31)) Then
                            WRstr1(Wx, 31) = 0
                        End If

                        ' Cells the copy left as Nothing get the same defaults. Columns 32 to 40
                        ' are only checked in this pass.
                        If IsNothing(WRstr1(Wx, 20)) Then
                            WRstr1(Wx, 20) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 23)) Then
                            WRstr1(Wx, 23) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 24)) Then
                            WRstr1(Wx, 24) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 25)) Then
                            WRstr1(Wx, 25) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 26)) Then
                            WRstr1(Wx, 26) = ""
                        End If
                        If IsNothing(WRstr1(Wx, 27)) Then
                            WRstr1(Wx, 27) = ""
                        End If
                        If IsNothing(WRstr1(Wx, 28)) Then
                            WRstr1(Wx, 28) = ""
                        End If
                        If IsNothing(WRstr1(Wx, 29)) Then
                            WRstr1(Wx, 29) = ""
                        End If
                        If IsNothing(WRstr1(Wx, 30)) Then
                            WRstr1(Wx, 30) = ""
                        End If
                        If IsNothing(WRstr1(Wx, 31)) Then
                            WRstr1(Wx, 31) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 32)) Then
                            WRstr1(Wx, 32) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 33)) Then
                            WRstr1(Wx, 33) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 34)) Then
                            WRstr1(Wx, 34) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 35)) Then
                            WRstr1(Wx, 35) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 36)) Then
                            WRstr1(Wx, 36) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 37)) Then
                            WRstr1(Wx, 37) = ""
                        End If
                        If IsNothing(WRstr1(Wx, 38)) Then
                            WRstr1(Wx, 38) = 0
                        End If
                        If IsNothing(WRstr1(Wx, 39)) Then
                            WRstr1(Wx, 39) = ""
                        End If
                        If IsNothing(WRstr1(Wx, 40)) Then
                            WRstr1(Wx, 40) = ""
                        End If

                        ColName = WRstr1(Wx, 4)

                        ' A name of the form system:planet is split. Column 4 takes the name held
                        ' in Ar_DBStars for the ID in column 3. Column 30 takes the text after the
                        ' colon, less one more character, so "Sol: Earth" gives "Earth" (10 - 4 -
                        ' 1 = 5 characters from the right).
                        If ColName.Contains(":") Then
                            WRstr1(Wx, 4) = MD_VELRELIN_Vars.Ar_DBStars(WRstr1(Wx, 3), 2) ' CANONICAL NAME
                            WRstr1(Wx, 30) = Strings.Right(ColName, Len(ColName) - InStr(ColName, ":") - 1) 'Planet Name
                        End If

                        ' A comma is read as a decimal point for this check only. A nonzero X with
                        ' no decimal point means X, Y and Z are scaled by 1000, so 12345 becomes
                        ' 12.345. Y and Z follow the test on X, and when X is 0 they are left as
                        ' they are.
                        ColName = Replace(WRstr1(Wx, 23).ToString, ",", ".")
                        If ColName <> "0" Then
                            If Not ColName.Contains(".") Then
                                WRstr1(Wx, 23) = (WRstr1(Wx, 23) / 1000)
                                WRstr1(Wx, 24) = (WRstr1(Wx, 24) / 1000)
                                WRstr1(Wx, 25) = (WRstr1(Wx, 25) / 1000)
                            End If
                        End If

                        ' The ID in column 3 names table row ID - 1. If that row's name differs
                        ' from column 4, the ID is looked up again by name. An ID of 0 or above
                        ' the row count becomes 0.
                        If WRstr1(Wx, 3) <= MD_Tables.Table_StarSystems.Rows.Count And WRstr1(Wx, 3) <> 0 Then
                            If MD_Tables.Table_StarSystems.Rows(WRstr1(Wx, 3) - 1)(1) <> WRstr1(Wx, 4) Then
                                WRstr1(Wx, 3) = MD_Tables.Stars_FindID(WRstr1(Wx, 4), 0)

                            End If

                        Else
                            WRstr1(Wx, 3) = 0
                        End If

                        ' A row that still has no star ID stays in the output as an "#EMPTY"
                        ' placeholder with every field reset, so Wx still counts it.
                        If WRstr1(Wx, 3) = 0 Then
                            WRstr1(Wx, 2) = "#EMPTY"
                            WRstr1(Wx, 3) = 0
                            WRstr1(Wx, 4) = ""
                            WRstr1(Wx, 5) = 0 'status
                            WRstr1(Wx, 6) = 0 'Stamp
                            WRstr1(Wx, 7) = 0
                            WRstr1(Wx, 8) = 0 'sell
                            WRstr1(Wx, 9) = 0 ' sellprice
                            WRstr1(Wx, 10) = 0 ' sellamount
                            WRstr1(Wx, 11) = "00:00:00" ' time
                            WRstr1(Wx, 12) = 0 ' status index
                            WRstr1(Wx, 13) = 0 'level index
                            WRstr1(Wx, 14) = 0 ' stamp
                            WRstr1(Wx, 15) = 0 ' ID
                            WRstr1(Wx, 16) = 0 'Buy
                            WRstr1(Wx, 17) = 0 'buyprice
                            WRstr1(Wx, 18) = 0 'buyamount
                            WRstr1(Wx, 19) = 0 'time
                            WRstr1(Wx, 20) = 0 'index status
                            WRstr1(Wx, 21) = 0 ' Level index
                            WRstr1(Wx, 22) = "" 'Time stamp
                            WRstr1(Wx, 23) = 0 'X
                            WRstr1(Wx, 24) = 0 'Y
                            WRstr1(Wx, 25) = 0 'Z
                            WRstr1(Wx, 26) = ""
                            WRstr1(Wx, 27) = ""
                            WRstr1(Wx, 28) = ""
                            WRstr1(Wx, 29) = ""
                            WRstr1(Wx, 30) = ""
                            WRstr1(Wx, 31) = 0
                            WRstr1(Wx, 32) = 0
                            WRstr1(Wx, 33) = 0
                            WRstr1(Wx, 34) = 0
                            WRstr1(Wx, 35) = 0
                            WRstr1(Wx, 36) = 0
                            WRstr1(Wx, 37) = ""
                            WRstr1(Wx, 38) = 0
                            WRstr1(Wx, 39) = ""
                            WRstr1(Wx, 40) = ""
                        End If

                    End If

                    ENT_Markets.Text = Format(WV, "###,###,###,##0")
                    Application.DoEvents()

                Next

                STA_Markets.Text = "TRANSFERRING"
                STA_Markets.ForeColor = Color.White
                Application.DoEvents()

                ' Reads the records gathered from the temp import and writes to the database under
                ' AppPath. Wx is the number of filled rows in WRstr1.
                Call MD_Transfer.SQLite_Transfer_DBRMarkets(MD_VELRELIN_Vars.AppPath & "\TDM\DB\VELRELIN_RMarkets.db", WRstr1, Wx)


            End If
        End If

    End Sub

    'UMarkets
    Public Sub Transfer_UMarkets()
        If File.Exists(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_UMarkets.db") Then

            DB_indicator.Location = CHK_UMarkets.Location
            DB_indicator.Visible = True
            TXT_UMarkets.ForeColor = Color.White
            TXT_UMarketsFile.ForeColor = Color.White
            ENT_UMarkets.ForeColor = Color.White

            ' A remote version below Version_DBUMarkets is applied entry by entry. Otherwise the
            ' downloaded file overwrites the local one.
            If MD_VELRELIN_Vars.RemoteDBVersion < Version_DBUMarkets Then

                STA_UMarkets.Text = "TRANSFERRING"
                STA_UMarkets.ForeColor = Color.White
                Application.DoEvents()

                Call Transferring_UMarkets_Database()

                ' A stop returns before FINALIZE, so no import runs on a partly transferred file.
                If MD_VELRELIN_Vars.Transfer_Halted Then
                    STA_UMarkets.Text = "STOPPED"
                    STA_UMarkets.ForeColor = Color.Red
                    Exit Sub
                End If

            Else
                STA_UMarkets.Text = "COPYING"
                STA_UMarkets.ForeColor = Color.White
                Application.DoEvents()
                IO.File.Copy(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_UMarkets.db", MD_VELRELIN_Vars.AppPath & "\TDM\DB\VELRELIN_UMarkets.db", True)
            End If

            STA_UMarkets.Text = "FINALIZE"
            STA_UMarkets.ForeColor = Color.White
            Application.DoEvents()

            ' Both the transfer and the copy end here, importing from the local file, not the temp
            ' one.
            Call MD_SQLite_Import.SQLite_Import(MD_VELRELIN_Vars.AppPath & "\TDM\DB\VELRELIN_UMarkets.db", "Markets_UR")

            ENT_UMarkets.Text = Format(MD_VELRELIN_Vars.AzDBURegMarkets, "###,###,###,##0")
            STA_UMarkets.Text = "TRANSFERRED"
            STA_UMarkets.ForeColor = Color.LimeGreen
            Application.DoEvents()

        Else
            STA_UMarkets.Text = "FAILED"
            STA_UMarkets.ForeColor = Color.Red
        End If
        ENT_UMarkets.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
        TXT_UMarkets.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
        TXT_UMarketsFile.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()

        Me.Refresh()

    End Sub

    Public Sub Transferring_UMarkets_Database()
        Dim WV As Long

        If File.Exists(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_UMarkets.db") Then

            ' WCount is taken from DataCount right after this count call.
            Call MD_SQLite_Import.SQLite_Import_Count(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_UMarkets.db", "Markets_UR", False)

            Dim WCount As Integer = CInt(MD_VELRELIN_Vars.DataCount)

            ' The loop walks Ar_DBRegMarkets, not the rows of the UMarkets file. When
            ' AzDBRegMarkets is 0 the loop does not run, so the division below never sees zero.
            For WV = 1 To MD_VELRELIN_Vars.AzDBRegMarkets
                If MD_VELRELIN_Vars.Transfer_Halted Then
                    Exit Sub
                End If

                ' The counter scales the file count by progress. With 5000 in the file, 2000
                ' entries and WV at 400, it shows 1,000.
                ENT_UMarkets.Text = Format(((WCount / MD_VELRELIN_Vars.AzDBRegMarkets) * WV), "###,###,###,##0")
                Application.DoEvents()

                ' The delete call takes no arguments. Entries 2 and 4 of MarketData must be set
                ' for each row before it runs.
                MD_VELRELIN_Vars.MarketData(2) = MD_VELRELIN_Vars.Ar_DBRegMarkets(WV, 2)
                MD_VELRELIN_Vars.MarketData(4) = MD_VELRELIN_Vars.Ar_DBRegMarkets(WV, 4)

                Call MD_SQLite_Database_Access.DB_URegMarkets_DelEntry_Transfer()

            Next
        End If

    End Sub

End Class
