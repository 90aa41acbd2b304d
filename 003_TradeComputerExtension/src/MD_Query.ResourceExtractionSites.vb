' Loads every public_Store row with CategoryID 7 from the locations SQLite database into the
' shared array Ar_RES. It first counts the matching rows to size the array, then reads them on a
' second connection. QueryReady stays False while loading and becomes True once the array is
' filled.
Imports System.Data.SQLite

Partial Module MD_Query

    Public Sub Query_ResourceExtractionSites()


        Dim QueryVar As Object

        Dim ConLoc As String = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"

        QueryReady = False

        Using V_ConLoc = New SQLiteConnection(ConLoc)
            V_ConLoc.Open()

            QueryVar = "SELECT COUNT(*) FROM public_Store WHERE CategoryID = 7"
            Using V_CmdLoc = New SQLiteCommand(QueryVar, V_ConLoc)
                AzRES = Convert.ToInt32(V_CmdLoc.ExecuteScalar())
            End Using

        End Using

        ' Data is stored 1-based, so row 0 and column 0 stay empty; with 3 matching rows, rows 1–3
        ' hold reader columns 0–14 in array columns 1–15.
        ReDim Ar_RES(0 To AzRES, 0 To 15)

        QueryVar = "SELECT * FROM public_Store WHERE CategoryID = 7"
        Using V_ConLoc = New SQLiteConnection(ConLoc)
            V_ConLoc.Open()

            Using V_CmdCities = New SQLiteCommand(QueryVar, V_ConLoc)

                Using drx As SQLiteDataReader = V_CmdCities.ExecuteReader()
                    Dim Row, Col As Long
                    ' The loop runs off the earlier count, not off Read's return value.
                    For Row = 0 To AzRES - 1 Step 1
                        drx.Read()
                        For Col = 0 To 14 Step 1
                            Ar_RES(Row + 1, Col + 1) = drx.GetValue(Col)
                        Next Col
                        ' Lets the UI keep processing messages between rows.
                        Application.DoEvents()
                    Next Row
                End Using
            End Using
        End Using

        QueryReady = True

    End Sub

End Module
