' Copies one row of an in-memory two-dimensional table into a shared one-row buffer, fills empty
' slots with defaults, and inserts or deletes a bookmark row in an SQLite file under the
' application folder. The AddData routines load the buffer by row index, and the Check routines
' replace DBNull or Nothing with an empty string, 0 or -1. Both DB routines read BookmarkData, so
' it must be loaded first. Calls are serialized by the DatabaseOpen.Bookmarks flag: each DB
' routine waits for it to clear, sets it, and clears it at the end.
Imports System.Data.SQLite                          'Imports SQLite data access

Partial Module MD_SQLite_Database_Access


    ''' <summary>
    ''' Copies columns 1 through the upper bound of the second dimension of row id, so buffer slot i
    ''' matches column i and slot 0 is untouched; an id outside the first dimension raises an index
    ''' exception.
    ''' </summary>
    Public Sub AddData_Bookmarks(ByVal id As Integer)

        For i As Integer = 1 To UBound(Ar_DBBookmarks, 2)
            BookmarkData(i) = Ar_DBBookmarks(id, i)
        Next i

    End Sub

    ''' <summary>
    ''' Leaves slot 1, the ID, as it is; text slots 2, 4 and 5 default to "" and numeric slots 3 and
    ''' 6 to 0, so the insert never binds a DBNull or Nothing.
    ''' </summary>
    Public Sub BookmarkData_Check()

        If IsDBNull(BookmarkData(2)) Then BookmarkData(2) = ""
        If IsDBNull(BookmarkData(3)) Then BookmarkData(3) = 0
        If IsDBNull(BookmarkData(4)) Then BookmarkData(4) = ""
        If IsDBNull(BookmarkData(5)) Then BookmarkData(5) = ""
        If IsDBNull(BookmarkData(6)) Then BookmarkData(6) = 0

        ' Nothing is tested separately from DBNull because slots may be unset rather than loaded
        ' from a database.
        If IsNothing(BookmarkData(2)) Then BookmarkData(2) = ""
        If IsNothing(BookmarkData(3)) Then BookmarkData(3) = 0
        If IsNothing(BookmarkData(4)) Then BookmarkData(4) = ""
        If IsNothing(BookmarkData(5)) Then BookmarkData(5) = ""
        If IsNothing(BookmarkData(6)) Then BookmarkData(6) = 0

    End Sub

    Public Sub DB_Bookmarks_AddEntry()

        ' Pumps window messages while waiting, so another call already holding the flag on the UI
        ' thread can finish and clear it.
        While DatabaseOpen.Bookmarks = True
            Application.DoEvents()
        End While

        DatabaseOpen.Bookmarks = True

        ' Runs before binding so that empty slots are stored as defaults.
        BookmarkData_Check()

        Dim DBReq As String
        ' Arrays are reference types, so entry refers to the shared buffer itself rather than to a
        ' copy.
        Dim entry As Object() = BookmarkData

        Dim con As SQLiteConnection = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Bookmarks.db;"
        }

        con.Open()

        ' Wraps the insert in an explicit transaction; the later "end" command commits it.
        Dim SQL As New SQLiteCommand("begin", con)
        SQL.ExecuteNonQuery()

        ' Maps buffer slots 1 to 6 to ID, Name, Type, StarName, LocationName and Fav, binding each
        ' as a parameter rather than splicing it into the SQL text.
        DBReq = "INSERT INTO public_Bookmarks (ID,`Name`,`Type`,`StarName`,`LocationName`,`Fav`) VALUES (@colID,@colName,@colType,@colStarName,@colLocName,@colFav)"
        Dim cmd As New SQLiteCommand(DBReq, con)
        cmd.Parameters.AddWithValue("@colID", entry(1))
        cmd.Parameters.AddWithValue("@colName", entry(2))
        cmd.Parameters.AddWithValue("@colType", entry(3))
        cmd.Parameters.AddWithValue("@colStarName", entry(4))
        cmd.Parameters.AddWithValue("@colLocName", entry(5))
        cmd.Parameters.AddWithValue("@colFav", entry(6))
        cmd.ExecuteNonQuery()
        SQL = New SQLiteCommand("end", con)
        SQL.ExecuteNonQuery()
        SQL.Dispose()
        con.Close()
        con.Dispose()
        ' Cleared only after the connection is closed, so a waiting caller never opens the file
        ' while this write is in progress.
        DatabaseOpen.Bookmarks = False
    End Sub

    Public Sub DB_Bookmarks_DelEntry()

        While DatabaseOpen.Bookmarks = True
            Application.DoEvents()
        End While

        DatabaseOpen.Bookmarks = True

        Dim DBReq As String
        Dim entry As Object() = BookmarkData

        Dim con As SQLiteConnection = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Bookmarks.db;"
        }

        con.Open()

        Dim SQL As New SQLiteCommand("begin", con)
        SQL.ExecuteNonQuery()

        ' Matches on slot 1 only; the other slots are ignored, which is why no Check call is made
        ' here.
        DBReq = "DELETE FROM public_Bookmarks WHERE ID= @colID"

        ' Reuses the command that ran "begin", so the delete runs inside the same open
        ' transaction.
        SQL.CommandText = DBReq
        SQL.Parameters.AddWithValue("@colID", entry(1))
        SQL.ExecuteNonQuery()

        SQL = New SQLiteCommand("end", con)
        SQL.ExecuteNonQuery()
        SQL.Dispose()
        con.Close()
        con.Dispose()
        DatabaseOpen.Bookmarks = False
    End Sub

    ''' <summary>
    ''' Same row copy as for bookmarks, followed at once by normalization, so callers get a buffer
    ''' without nulls.
    ''' </summary>
    Public Sub AddData_CartoStarData(ByVal id As Integer)

        For i As Integer = 1 To UBound(Ar_CartoStars, 2)
            CartoStarData(i) = Ar_CartoStars(id, i)
        Next i

        CartoStarData_Check()

    End Sub

    Public Sub AddData_CartoBodyData(ByVal id As Integer)

        For i As Integer = 1 To UBound(Ar_CartoBodies, 2)
            CartoBodyData(i) = Ar_CartoBodies(id, i)
        Next i

        CartoBodyData_Check()

    End Sub

    ''' <summary>
    ''' Covers slots 3 to 24 and leaves slots 1 and 2 unchanged; slots 4, 12, 17 and 18 default to
    ''' "", slot 24 to -1 and the rest to 0, so a DBNull in slot 24 becomes -1 rather than 0.
    ''' </summary>
    Public Sub CartoStarData_Check()

        If IsDBNull(CartoStarData(3)) Then CartoStarData(3) = 0
        If IsDBNull(CartoStarData(4)) Then CartoStarData(4) = ""
        If IsDBNull(CartoStarData(5)) Then CartoStarData(5) = 0
        If IsDBNull(CartoStarData(6)) Then CartoStarData(6) = 0
        If IsDBNull(CartoStarData(7)) Then CartoStarData(7) = 0
        If IsDBNull(CartoStarData(8)) Then CartoStarData(8) = 0
        If IsDBNull(CartoStarData(9)) Then CartoStarData(9) = 0
        If IsDBNull(CartoStarData(10)) Then CartoStarData(10) = 0
        If IsDBNull(CartoStarData(11)) Then CartoStarData(11) = 0
        If IsDBNull(CartoStarData(12)) Then CartoStarData(12) = ""
        If IsDBNull(CartoStarData(13)) Then CartoStarData(13) = 0
        If IsDBNull(CartoStarData(14)) Then CartoStarData(14) = 0
        If IsDBNull(CartoStarData(15)) Then CartoStarData(15) = 0
        If IsDBNull(CartoStarData(16)) Then CartoStarData(16) = 0
        If IsDBNull(CartoStarData(17)) Then CartoStarData(17) = ""
        If IsDBNull(CartoStarData(18)) Then CartoStarData(18) = ""
        If IsDBNull(CartoStarData(19)) Then CartoStarData(19) = 0
        If IsDBNull(CartoStarData(20)) Then CartoStarData(20) = 0
        If IsDBNull(CartoStarData(21)) Then CartoStarData(21) = 0
        If IsDBNull(CartoStarData(22)) Then CartoStarData(22) = 0
        If IsDBNull(CartoStarData(23)) Then CartoStarData(23) = 0
        If IsDBNull(CartoStarData(24)) Then CartoStarData(24) = -1

        If IsNothing(CartoStarData(3)) Then CartoStarData(3) = 0
        If IsNothing(CartoStarData(4)) Then CartoStarData(4) = ""
        If IsNothing(CartoStarData(5)) Then CartoStarData(5) = 0
        If IsNothing(CartoStarData(6)) Then CartoStarData(6) = 0
        If IsNothing(CartoStarData(7)) Then CartoStarData(7) = 0
        If IsNothing(CartoStarData(8)) Then CartoStarData(8) = 0
        If IsNothing(CartoStarData(9)) Then CartoStarData(9) = 0
        If IsNothing(CartoStarData(10)) Then CartoStarData(10) = 0
        If IsNothing(CartoStarData(11)) Then CartoStarData(11) = 0
        If IsNothing(CartoStarData(12)) Then CartoStarData(12) = ""
        If IsNothing(CartoStarData(13)) Then CartoStarData(13) = 0
        If IsNothing(CartoStarData(14)) Then CartoStarData(14) = 0
        If IsNothing(CartoStarData(15)) Then CartoStarData(15) = 0
        If IsNothing(CartoStarData(16)) Then CartoStarData(16) = 0
        If IsNothing(CartoStarData(17)) Then CartoStarData(17) = ""
        If IsNothing(CartoStarData(18)) Then CartoStarData(18) = ""
        If IsNothing(CartoStarData(19)) Then CartoStarData(19) = 0
        If IsNothing(CartoStarData(20)) Then CartoStarData(20) = 0
        If IsNothing(CartoStarData(21)) Then CartoStarData(21) = 0
        If IsNothing(CartoStarData(22)) Then CartoStarData(22) = 0
        If IsNothing(CartoStarData(23)) Then CartoStarData(23) = 0
        If IsNothing(CartoStarData(24)) Then CartoStarData(24) = -1


    End Sub

End Module
