' Checks the Cartography SQLite database against the in-memory star list and returns 2 when every
' check passes or -1 when any check fails. Two queries look for star IDs above AzDBStars in the
' stars and bodies tables. Each distinct StarID/StarName pair in the bodies table must then match
' the name in column 2 of Ar_DBStars. The Distance 0 stars are checked against that list only if
' nothing has failed so far. Cpt counts the checked rows across both loops and is shown in the
' launcher UI as the scan runs.
Imports System.Data.SQLite

Partial Module MD_Query
    ' ===============================================================================
    ' Purpose		Check illegal Cartography entries:
    '           stars should not exist in StarsNames (IDs > DBSTars)
    ' ===============================================================================
    Function Verify_Cartography_IllegalEntries() As Integer
        ' 2 means success; any failed check sets -1, and nothing sets it back to 2.
        Dim Result As Integer = 2
        Dim Cpt As Integer = 0
        Dim ConStr As String

        ' --- Cartography DB
        ConStr = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        Dim SqlQuery As String = "SELECT StarID FROM public_CartoStars WHERE StarID > @MaxStarID"
        ' --- Check stars
        Using LocAzoth As New SQLiteConnection(ConStr)
            LocAzoth.Open()
            Using LocCmmd As New SQLiteCommand(SqlQuery, LocAzoth)
                LocCmmd.Parameters.AddWithValue("@MaxStarID", AzDBStars)
                Using MySQLReader As SQLiteDataReader = LocCmmd.ExecuteReader()
                    ' Only whether a row exists matters; the rows themselves are never read.
                    If MySQLReader.HasRows Then Result = -1
                End Using
            End Using
        End Using

        SqlQuery = "SELECT StarID FROM public_CartoBodies WHERE StarID > @MaxStarID"
        ' --- Check Bodies
        Using LocAzoth As New SQLiteConnection(ConStr)
            LocAzoth.Open()
            Using LocCmmd As New SQLiteCommand(SqlQuery, LocAzoth)
                LocCmmd.Parameters.AddWithValue("@MaxStarID", AzDBStars)
                Using MySQLReader As SQLiteDataReader = LocCmmd.ExecuteReader()
                    ' Runs even when the stars check has already failed, using its own new
                    ' connection.
                    If MySQLReader.HasRows Then Result = -1
                End Using
            End Using
        End Using

        ' --- Check Integrity
        Dim StarID As Integer
        Dim StarName As String
        SqlQuery = "SELECT DISTINCT StarID,StarName FROM public_CartoBodies"
        Using LocAzoth As New SQLiteConnection(ConStr)
            LocAzoth.Open()
            Using LocCmmd As New SQLiteCommand(SqlQuery, LocAzoth)
                Using MySQLReader As SQLiteDataReader = LocCmmd.ExecuteReader()
                    If MySQLReader.HasRows Then
                        Do While MySQLReader.Read()
                            VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(Cpt, "###,###,###,##0")
                            ' Handles pending window messages so the counter redraws during a long
                            ' scan.
                            Application.DoEvents()

                            StarID = MySQLReader("StarID")
                            StarName = MySQLReader("StarName")

                            ' Requires an exact match; the first mismatch ends the scan without
                            ' counting that row.
                            If Ar_DBStars(StarID, 2) <> StarName Then
                                Result = -1
                                Exit Do
                            End If

                            Cpt += 1
                        Loop
                    End If
                End Using
            End Using

            ' --- Check Stars Integrity
            If Result > 0 Then
                ' Reuses the connection that is still open from the integrity query above.
                SqlQuery = "SELECT DISTINCT StarID,StarName FROM public_CartoStars WHERE Distance=0"
                Using LocCmmd As New SQLiteCommand(SqlQuery, LocAzoth)
                    Using MySQLReader As SQLiteDataReader = LocCmmd.ExecuteReader()
                        If MySQLReader.HasRows Then
                            Do While MySQLReader.Read()
                                VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(Cpt, "###,###,###,##0")
                                Application.DoEvents()

                                StarID = MySQLReader("StarID")

                                ' A substring test, looser than the check on bodies: a stored name
                                ' "Sol A" passes when the reference name is "Sol".
                                If Not CStr(MySQLReader("StarName")).Contains(Ar_DBStars(StarID, 2)) Then
                                    Result = -1
                                    Exit Do
                                End If

                                Cpt += 1
                            Loop
                        End If
                    End Using
                End Using
            End If

        End Using

        ' Assigning to the function name sets the return value, which is either 2 or -1.
        Verify_Cartography_IllegalEntries = Result

    End Function

End Module
