' Moves two market databases from the temporary import folder into the application's TDM\DB folder
' while showing progress on the launcher form. For the R markets, rows already loaded into
' Ar_IMPMarkets are compacted into a new array and gaps are filled with defaults. Star names,
' planet names, coordinates and star IDs are normalised before MD_Transfer writes the rows. For
' the U markets, Transfer_UMarkets either walks the loaded regular-market rows through
' Transferring_UMarkets_Database or copies the file outright, depending on the remote database
' version, and then reimports the result into the Markets_UR table. Both paths check the shared
' Transfer_Halted flag on each row and call Application.DoEvents so the form keeps repainting
' during long loops.
Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'rMarkets
    Public Sub Transferring_RMarkets_Database()

        ' Nothing happens, not even a label change, unless the temporary R markets file exists and
        ' at least one import row is loaded; the rows themselves come from Ar_IMPMarkets, not from
        ' this file.
        If File.Exists(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_RMarkets.db") Then
            If MD_VELRELIN_Vars.AzIMPMarkets > 0 Then
                Dim WV, Wx As Integer
                Dim KeptMarkets As Object
                Dim ColName As String
                STA_Markets.Text = "PROCESSING"
                STA_Markets.ForeColor = Color.White
                ENT_Markets.ForeColor = Color.White
                Application.DoEvents()

                Wx = 0
                ' Sized for every import row, with index 0 allocated but unused, since rows and
                ' columns are used from 1; only the first Wx rows get filled because rows with an
                ' empty column 2 are skipped.
                KeptMarkets = New Object(MD_VELRELIN_Vars.AzIMPMarkets, UBound(MD_VELRELIN_Vars.Ar_IMPMarkets, 2)) {}

                For WV = 1 To MD_VELRELIN_Vars.AzIMPMarkets
                    ' Leaving here skips the transfer call entirely and leaves the status label
                    ' showing PROCESSING.
                    If MD_VELRELIN_Vars.Transfer_Halted = True Then
                        Exit Sub
                    End If

                    ENT_Markets.Text = Format(WV, "###,###,###,##0")
                    Application.DoEvents()

                    ' Rows with an empty column 2 are dropped, so Wx lags WV; with 5 import rows
                    ' where rows 2 and 4 are empty, kept rows 1, 2 and 3 come from import rows 1,
                    ' 3 and 5.
                    If MD_VELRELIN_Vars.Ar_IMPMarkets(WV, 2) <> "" Then

                        Application.DoEvents()

                        Wx = Wx + 1

                        For WF As Integer = 1 To UBound(MD_VELRELIN_Vars.Ar_IMPMarkets, 2)
                            KeptMarkets(Wx, WF) = MD_VELRELIN_Vars.Ar_IMPMarkets(WV, WF)
                        Next

                        ' Collapses doubled single quotes, so Trader''s Rest becomes Trader's
                        ' Rest.
                        If KeptMarkets(Wx, 2).ToString.Contains("''") Then
                            KeptMarkets(Wx, 2) = Replace(KeptMarkets(Wx, 2), "''", "'")
                        End If

                        ' Database nulls become 0 in numeric columns and empty strings in text
                        ' columns; this pass covers only columns 20 and 23 to 31.
                        If IsDBNull(KeptMarkets(Wx, 20)) Then
                            KeptMarkets(Wx, 20) = 0
                        End If
                        If IsDBNull(KeptMarkets(Wx, 23)) Then
                            KeptMarkets(Wx, 23) = 0
                        End If
                        If IsDBNull(KeptMarkets(Wx, 24)) Then
                            KeptMarkets(Wx, 24) = 0
                        End If
                        If IsDBNull(KeptMarkets(Wx, 25)) Then
                            KeptMarkets(Wx, 25) = 0
                        End If
                        If IsDBNull(KeptMarkets(Wx, 26)) Then
                            KeptMarkets(Wx, 26) = ""
                        End If
                        If IsDBNull(KeptMarkets(Wx, 27)) Then
                            KeptMarkets(Wx, 27) = ""
                        End If
                        If IsDBNull(KeptMarkets(Wx, 28)) Then
                            KeptMarkets(Wx, 28) = ""
                        End If
                        If IsDBNull(KeptMarkets(Wx, 29)) Then
                            KeptMarkets(Wx, 29) = ""
                        End If
                        If IsDBNull(KeptMarkets(Wx, 30)) Then
                            KeptMarkets(Wx, 30) = ""
                        End If
                        If IsDBNull(KeptMarkets(Wx, 31)) Then
                            KeptMarkets(Wx, 31) = 0
                        End If

                        ' A second pass replaces unset elements and extends the defaults to
                        ' columns 32 to 40, so the coordinate division and comparisons below work
                        ' on real values in these columns.
                        If IsNothing(KeptMarkets(Wx, 20)) Then
                            KeptMarkets(Wx, 20) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 23)) Then
                            KeptMarkets(Wx, 23) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 24)) Then
                            KeptMarkets(Wx, 24) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 25)) Then
                            KeptMarkets(Wx, 25) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 26)) Then
                            KeptMarkets(Wx, 26) = ""
                        End If
                        If IsNothing(KeptMarkets(Wx, 27)) Then
                            KeptMarkets(Wx, 27) = ""
                        End If
                        If IsNothing(KeptMarkets(Wx, 28)) Then
                            KeptMarkets(Wx, 28) = ""
                        End If
                        If IsNothing(KeptMarkets(Wx, 29)) Then
                            KeptMarkets(Wx, 29) = ""
                        End If
                        If IsNothing(KeptMarkets(Wx, 30)) Then
                            KeptMarkets(Wx, 30) = ""
                        End If
                        If IsNothing(KeptMarkets(Wx, 31)) Then
                            KeptMarkets(Wx, 31) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 32)) Then
                            KeptMarkets(Wx, 32) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 33)) Then
                            KeptMarkets(Wx, 33) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 34)) Then
                            KeptMarkets(Wx, 34) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 35)) Then
                            KeptMarkets(Wx, 35) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 36)) Then
                            KeptMarkets(Wx, 36) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 37)) Then
                            KeptMarkets(Wx, 37) = ""
                        End If
                        If IsNothing(KeptMarkets(Wx, 38)) Then
                            KeptMarkets(Wx, 38) = 0
                        End If
                        If IsNothing(KeptMarkets(Wx, 39)) Then
                            KeptMarkets(Wx, 39) = ""
                        End If
                        If IsNothing(KeptMarkets(Wx, 40)) Then
                            KeptMarkets(Wx, 40) = ""
                        End If

                        ColName = KeptMarkets(Wx, 4)

                        ' A star: planet form is split: column 4 takes the canonical star name
                        ' from Ar_DBStars by the star ID in column 3, and column 30 takes the text
                        ' after the colon and one more character; for "Alpha: Beta", Len is 11 and
                        ' InStr is 6, so Right takes 11-6-1=4 characters, "Beta".
                        If ColName.Contains(":") Then
                            KeptMarkets(Wx, 4) = MD_VELRELIN_Vars.Ar_DBStars(KeptMarkets(Wx, 3), 2) ' CANONICAL NAME
                            KeptMarkets(Wx, 30) = Strings.Right(ColName, Len(ColName) - InStr(ColName, ":") - 1) 'Planet Name
                        End If

                        ' Only column 23 decides the scaling. Its text, with commas turned to
                        ' dots, is checked for a decimal point, so a whole-number X is treated as
                        ' thousandths and X, Y and Z are all divided by 1000, e.g. 12345 becomes
                        ' 12.345. Zero, and values that already have a decimal separator, are left
                        ' alone.
                        ColName = Replace(KeptMarkets(Wx, 23).ToString, ",", ".")
                        If ColName <> "0" Then
                            If Not ColName.Contains(".") Then
                                KeptMarkets(Wx, 23) = (KeptMarkets(Wx, 23) / 1000)
                                KeptMarkets(Wx, 24) = (KeptMarkets(Wx, 24) / 1000)
                                KeptMarkets(Wx, 25) = (KeptMarkets(Wx, 25) / 1000)
                            End If
                        End If

                        ' The star ID must be non-zero and no greater than the star table's row
                        ' count, and table row ID-1 must have the same name as column 4. That name
                        ' is the canonical one when it was set above. On a name mismatch the ID is
                        ' looked up again by name; an out-of-range ID becomes 0.
                        If KeptMarkets(Wx, 3) <= MD_Tables.Table_StarSystems.Rows.Count And KeptMarkets(Wx, 3) <> 0 Then
                            If MD_Tables.Table_StarSystems.Rows(KeptMarkets(Wx, 3) - 1)(1) <> KeptMarkets(Wx, 4) Then
                                KeptMarkets(Wx, 3) = MD_Tables.Stars_FindID(KeptMarkets(Wx, 4), 0)

                            End If

                        Else
                            KeptMarkets(Wx, 3) = 0
                        End If

                        ' A row with no resolvable star is kept as a #EMPTY placeholder with its
                        ' fields reset rather than dropped, so it still counts in Wx and goes to
                        ' the transfer; column 1 keeps its copied value.
                        If KeptMarkets(Wx, 3) = 0 Then
                            KeptMarkets(Wx, 2) = "#EMPTY"
                            KeptMarkets(Wx, 3) = 0
                            KeptMarkets(Wx, 4) = ""
                            KeptMarkets(Wx, 5) = 0 'status
                            KeptMarkets(Wx, 6) = 0 'Stamp
                            KeptMarkets(Wx, 7) = 0
                            KeptMarkets(Wx, 8) = 0 'sell
                            KeptMarkets(Wx, 9) = 0 ' sellprice
                            KeptMarkets(Wx, 10) = 0 ' sellamount
                            KeptMarkets(Wx, 11) = "00:00:00" ' time
                            KeptMarkets(Wx, 12) = 0 ' status index
                            KeptMarkets(Wx, 13) = 0 'level index
                            KeptMarkets(Wx, 14) = 0 ' stamp
                            KeptMarkets(Wx, 15) = 0 ' ID
                            KeptMarkets(Wx, 16) = 0 'Buy
                            KeptMarkets(Wx, 17) = 0 'buyprice
                            KeptMarkets(Wx, 18) = 0 'buyamount
                            KeptMarkets(Wx, 19) = 0 'time
                            KeptMarkets(Wx, 20) = 0 'index status
                            KeptMarkets(Wx, 21) = 0 ' Level index
                            KeptMarkets(Wx, 22) = "" 'Time stamp
                            KeptMarkets(Wx, 23) = 0 'X
                            KeptMarkets(Wx, 24) = 0 'Y
                            KeptMarkets(Wx, 25) = 0 'Z
                            KeptMarkets(Wx, 26) = ""
                            KeptMarkets(Wx, 27) = ""
                            KeptMarkets(Wx, 28) = ""
                            KeptMarkets(Wx, 29) = ""
                            KeptMarkets(Wx, 30) = ""
                            KeptMarkets(Wx, 31) = 0
                            KeptMarkets(Wx, 32) = 0
                            KeptMarkets(Wx, 33) = 0
                            KeptMarkets(Wx, 34) = 0
                            KeptMarkets(Wx, 35) = 0
                            KeptMarkets(Wx, 36) = 0
                            KeptMarkets(Wx, 37) = ""
                            KeptMarkets(Wx, 38) = 0
                            KeptMarkets(Wx, 39) = ""
                            KeptMarkets(Wx, 40) = ""
                        End If

                    End If

                    ENT_Markets.Text = Format(WV, "###,###,###,##0")
                    Application.DoEvents()

                Next

                ' Reached only when every row was processed without a halt.
                STA_Markets.Text = "TRANSFERRING"
                STA_Markets.ForeColor = Color.White
                Application.DoEvents()

                ' Reads the records gathered from the temp import and writes to the database under
                ' AppPath. Wx is the number of filled rows in KeptMarkets.
                Call MD_Transfer.SQLite_Transfer_DBRMarkets(MD_VELRELIN_Vars.AppPath & "\TDM\DB\VELRELIN_RMarkets.db", KeptMarkets, Wx)


            End If
        End If

    End Sub

    'UMarkets
    Public Sub Transfer_UMarkets()
        ' This file check gates everything; without the file only FAILED is shown, followed by the
        ' colour reset below.
        If File.Exists(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_UMarkets.db") Then

            DB_indicator.Location = CHK_UMarkets.Location
            DB_indicator.Visible = True
            TXT_UMarkets.ForeColor = Color.White
            TXT_UMarketsFile.ForeColor = Color.White
            ENT_UMarkets.ForeColor = Color.White

            ' An older remote database version is migrated row by row; otherwise the temp file
            ' overwrites the copy under AppPath.
            If MD_VELRELIN_Vars.RemoteDBVersion < Version_DBUMarkets Then

                STA_UMarkets.Text = "TRANSFERRING"
                STA_UMarkets.ForeColor = Color.White
                Application.DoEvents()

                Call Transferring_UMarkets_Database()

                ' A halt returns at once with STOPPED, skipping the import and leaving the
                ' indicator visible and the labels white.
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

            ' Both branches end here, loading the AppPath copy into the Markets_UR table; the
            ' count shown next is read from AzDBURegMarkets after this import.
            Call MD_SQLite_Import.SQLite_Import(MD_VELRELIN_Vars.AppPath & "\TDM\DB\VELRELIN_UMarkets.db", "Markets_UR")

            ENT_UMarkets.Text = Format(MD_VELRELIN_Vars.AzDBURegMarkets, "###,###,###,##0")
            STA_UMarkets.Text = "TRANSFERRED"
            STA_UMarkets.ForeColor = Color.LimeGreen
            Application.DoEvents()

        Else
            STA_UMarkets.Text = "FAILED"
            STA_UMarkets.ForeColor = Color.Red
        End If
        ' Reached on success and on FAILED, restoring the normal colour and hiding the indicator.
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

            ' Counts Markets_UR in the temp file into the shared DataCount, which is used here
            ' only to scale the progress figure.
            Call MD_SQLite_Import.SQLite_Import_Count(MD_VELRELIN_Vars.TempDir & "\DB\VELRELIN_UMarkets.db", "Markets_UR", False)

            Dim WCount As Integer = CInt(MD_VELRELIN_Vars.DataCount)

            ' Loops over the regular-market rows already loaded in Ar_DBRegMarkets, not over the
            ' temp file's rows; if AzDBRegMarkets is 0 the body and its division never run.
            For WV = 1 To MD_VELRELIN_Vars.AzDBRegMarkets
                If MD_VELRELIN_Vars.Transfer_Halted Then
                    Exit Sub
                End If

                ' Scales the row number to the temp file's count so the last row shows WCount;
                ' with WCount 500 and 200 rows, row 100 shows 250.
                ENT_UMarkets.Text = Format(((WCount / MD_VELRELIN_Vars.AzDBRegMarkets) * WV), "###,###,###,##0")
                Application.DoEvents()

                ' Columns 2 and 4 of the current row go into the shared MarketData slots before
                ' each call to DB_URegMarkets_DelEntry_Transfer, which takes no arguments.
                MD_VELRELIN_Vars.MarketData(2) = MD_VELRELIN_Vars.Ar_DBRegMarkets(WV, 2)
                MD_VELRELIN_Vars.MarketData(4) = MD_VELRELIN_Vars.Ar_DBRegMarkets(WV, 4)

                Call MD_SQLite_Database_Access.DB_URegMarkets_DelEntry_Transfer()

            Next
        End If

    End Sub

End Class
