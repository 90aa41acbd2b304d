' Moves star-system rows between SQLite stars tables and in-memory Object arrays. Two importers
' read the public_Stars table from the DB file and from the TDM file into two-dimensional arrays,
' and one writer inserts the current StarData record as a new row. Both importers make three
' passes over the file: an empty SELECT for the column count, COUNT(*) for the row count, then the
' full table ordered by ID, with columns 2 to 4 coerced to Double. The DB-file methods take turns
' through the shared DatabaseOpen.Stars flag: each waits on it with DoEvents, sets it, and clears
' it when done, while the TDM importer ignores it. StarData is shared state that is filled from a
' row of Ar_DBStars and cleared of DBNull or Nothing in slots 6 to 19 before an insert.
Imports System.Data.SQLite
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json

Partial Module MD_SQLite_Database_Access


    ''' <summary>
    ''' Copies row id of Ar_DBStars into StarData from column 1 upward, so slot 0 of StarData keeps
    ''' whatever it held before. StarData must have at least as many slots as Ar_DBStars has
    ''' columns.
    ''' </summary>
    Public Sub AddData_StarData(id As Integer)

        For i = 1 To UBound(Ar_DBStars, 2)

            StarData(i) = Ar_DBStars(id, i)


        Next
        ' A database NULL read through GetValue arrives as DBNull.Value, which is not Nothing, so
        ' both sets of checks are needed. Slots 7 and 9 to 14 become empty strings and the others
        ' become 0, except slot 15, which becomes an empty string here for DBNull but 0 for
        ' Nothing.
        If IsDBNull(StarData(6)) Then StarData(6) = 0
        If IsDBNull(StarData(7)) Then StarData(7) = ""
        If IsDBNull(StarData(8)) Then StarData(8) = 0
        If IsDBNull(StarData(9)) Then StarData(9) = ""
        If IsDBNull(StarData(10)) Then StarData(10) = ""
        If IsDBNull(StarData(11)) Then StarData(11) = ""
        If IsDBNull(StarData(12)) Then StarData(12) = ""
        If IsDBNull(StarData(13)) Then StarData(13) = ""
        If IsDBNull(StarData(14)) Then StarData(14) = ""
        If IsDBNull(StarData(15)) Then StarData(15) = ""
        If IsDBNull(StarData(16)) Then StarData(16) = 0
        If IsDBNull(StarData(17)) Then StarData(17) = 0
        If IsDBNull(StarData(18)) Then StarData(18) = 0
        If IsDBNull(StarData(19)) Then StarData(19) = 0

        ' Nothing covers slots that were never assigned, for example when Ar_DBStars has fewer
        ' than 20 columns.
        If IsNothing(StarData(6)) Then StarData(6) = 0
        If IsNothing(StarData(7)) Then StarData(7) = ""
        If IsNothing(StarData(8)) Then StarData(8) = 0
        If IsNothing(StarData(9)) Then StarData(9) = ""
        If IsNothing(StarData(10)) Then StarData(10) = ""
        If IsNothing(StarData(11)) Then StarData(11) = ""
        If IsNothing(StarData(12)) Then StarData(12) = ""
        If IsNothing(StarData(13)) Then StarData(13) = ""
        If IsNothing(StarData(14)) Then StarData(14) = ""
        If IsNothing(StarData(15)) Then StarData(15) = 0
        If IsNothing(StarData(16)) Then StarData(16) = 0
        If IsNothing(StarData(17)) Then StarData(17) = 0
        If IsNothing(StarData(18)) Then StarData(18) = 0
        If IsNothing(StarData(19)) Then StarData(19) = 0

    End Sub
    ''' <summary>
    ''' Applies the same replacement as AddData_StarData to whatever StarData currently holds, with
    ''' slot 15 set to 0 in both cases. DB_StarSystems_AddEntry calls it so that none of slots 6 to
    ''' 19 reach the insert as DBNull or Nothing.
    ''' </summary>
    Public Sub StarData_Check()
        If IsDBNull(StarData(6)) Then StarData(6) = 0
        If IsDBNull(StarData(7)) Then StarData(7) = ""
        If IsDBNull(StarData(8)) Then StarData(8) = 0
        If IsDBNull(StarData(9)) Then StarData(9) = ""
        If IsDBNull(StarData(10)) Then StarData(10) = ""
        If IsDBNull(StarData(11)) Then StarData(11) = ""
        If IsDBNull(StarData(12)) Then StarData(12) = ""
        If IsDBNull(StarData(13)) Then StarData(13) = ""
        If IsDBNull(StarData(14)) Then StarData(14) = ""
        If IsDBNull(StarData(15)) Then StarData(15) = 0
        If IsDBNull(StarData(16)) Then StarData(16) = 0
        If IsDBNull(StarData(17)) Then StarData(17) = 0
        If IsDBNull(StarData(18)) Then StarData(18) = 0
        If IsDBNull(StarData(19)) Then StarData(19) = 0

        If IsNothing(StarData(6)) Then StarData(6) = 0
        If IsNothing(StarData(7)) Then StarData(7) = ""
        If IsNothing(StarData(8)) Then StarData(8) = 0
        If IsNothing(StarData(9)) Then StarData(9) = ""
        If IsNothing(StarData(10)) Then StarData(10) = ""
        If IsNothing(StarData(11)) Then StarData(11) = ""
        If IsNothing(StarData(12)) Then StarData(12) = ""
        If IsNothing(StarData(13)) Then StarData(13) = ""
        If IsNothing(StarData(14)) Then StarData(14) = ""
        If IsNothing(StarData(15)) Then StarData(15) = 0
        If IsNothing(StarData(16)) Then StarData(16) = 0
        If IsNothing(StarData(17)) Then StarData(17) = 0
        If IsNothing(StarData(18)) Then StarData(18) = 0
        If IsNothing(StarData(19)) Then StarData(19) = 0
    End Sub



    ''' <summary>
    ''' Importing the Stars Table into an array for usage
    ''' </summary>
    Public Sub DB_StarSystems_IMPORT()
        ' Spins while another caller holds the flag, pumping messages so the UI keeps running.
        ' Taking the flag afterwards stops DB_StarSystems_AddEntry, which waits on the same flag,
        ' from inserting between the count and the full read.
        While DatabaseOpen.Stars = True
            Application.DoEvents()
        End While
        DatabaseOpen.Stars = True
        Dim zz As Object
        Dim star_DS As String

        Dim DBVerb As String

        star_DS = "Data Source=" + AppPath + "\DB\VELRELIN_Stars.db;"

        Dim zAZ As Integer = 0
        Dim zSp As Integer = 0
        Dim Ar_DBStarsB(,) As Object
        Try
            Using DBcon2 As SQLiteConnection = New SQLiteConnection(star_DS)
                DBcon2.Open()
                ' LIMIT 0 returns no rows, so Read returns False, but FieldCount is still known
                ' from the result's schema. If FieldCount throws, zSp stays 0 and no columns are
                ' copied.
                DBVerb = "SELECT * FROM public_Stars LIMIT 0"
                Using DBcmd As SQLiteCommand = New SQLiteCommand(DBVerb, DBcon2)
                    Using DBread As SQLiteDataReader = DBcmd.ExecuteReader()
                        DBread.Read()

                        Try
                            zSp = DBread.FieldCount
                        Catch ex As Exception

                        End Try

                    End Using
                End Using
                DBcon2.Close()
                DBcon2.Dispose()

            End Using

            Using DBcon3 As SQLiteConnection = New SQLiteConnection(star_DS)
                DBcon3.Open()
                ' The read loop below runs exactly this many times, so it relies on the table not
                ' changing between this query and the full SELECT.
                DBVerb = "SELECT COUNT(*) FROM public_Stars"
                Using DBcmd3 As SQLiteCommand = New SQLiteCommand(DBVerb, DBcon3)

                    zAZ = Convert.ToInt32(DBcmd3.ExecuteScalar())
                End Using
            End Using

            ' Rows are zero-based, 0 to zAZ-1, and columns are sized by StarData rather than by
            ' zSp, so the table may have at most UBound(StarData)+1 columns. For an empty table
            ' zAZ is 0: the row dimension is empty and the loop never runs.
            ReDim Ar_DBStarsB(zAZ - 1, UBound(StarData))

            Dim DTs_Col(1) As DataColumn

            DBVerb = "SELECT * FROM public_Stars ORDER BY ID"
            Using DBcon4 As New SQLiteConnection(star_DS)
                DBcon4.Open()
                Using DBcmd4 As New SQLiteCommand(DBVerb, DBcon4)
                    Using DBread4 As SQLiteDataReader = DBcmd4.ExecuteReader
                        For r = 0 To zAZ - 1

                            ' Long tables are read row by row with message pumping in between, so
                            ' the window stays responsive during the import.
                            Application.DoEvents()
                            If DBread4.HasRows Then
                                DBread4.Read()
                                For c = 0 To zSp - 1

                                    ' Columns 2 to 4 are stored as Double. If GetDouble fails, the
                                    ' text is read, any comma is turned into a dot, and it is
                                    ' parsed with the invariant culture, so "12,5" becomes 12.5.
                                    ' Text that still fails to parse becomes 0.
                                    If c >= 2 And c <= 4 Then

                                        Try
                                            Ar_DBStarsB(r, c) = DBread4.GetDouble(c)
                                        Catch ex As Exception
                                            Try

                                                zz = DBread4.GetString(c)
                                                Ar_DBStarsB(r, c) = Convert.ToDouble(zz.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                            Catch ex2 As Exception
                                                Ar_DBStarsB(r, c) = 0


                                            End Try
                                        End Try
                                    Else

                                        ' All other columns keep the provider's value as it is,
                                        ' including DBNull.Value for NULL.
                                        Ar_DBStarsB(r, c) = DBread4.GetValue(c)
                                    End If
                                Next

                            End If

                        Next
                    End Using
                End Using

            End Using
        Finally
            ' The flag is released before building the table, so other tasks can use the database
            ' during Initialize_StarTable, and also when a read throws.
            DatabaseOpen.Stars = False
        End Try

        ' Reached only when all three queries succeeded, because an exception leaves the method
        ' through the Finally above. Ready_DBStars is set only after Initialize_StarTable has
        ' returned.
        Initialize_StarTable(Ar_DBStarsB)
        Ready_DBStars = True

    End Sub

    ''' <summary>
    ''' Importing the Stars Table into an array from the TDM File
    ''' </summary>
    Public Sub TDM_StarSystems_IMPORT()

        ' Reads the TDM file's public_Stars table with the same three queries as the DB import. It
        ' does not wait on or take DatabaseOpen.Stars, and it writes straight into the shared
        ' Ar_TDMStars instead of a local array.
        Dim zz As Object
        Dim starTDM_DS As String

        Dim DBVerb As String

        starTDM_DS = "Data Source=" + AppPath + "\TDM\VELRELIN_Stars.tdm;"

        Dim zAZ As Integer = 0
        Dim zSp As Integer = 0
        Using DBcon2 As SQLiteConnection = New SQLiteConnection(starTDM_DS)
            DBcon2.Open()
            DBVerb = "SELECT * FROM public_Stars LIMIT 0"
            Using DBcmd As SQLiteCommand = New SQLiteCommand(DBVerb, DBcon2)
                Using DBread As SQLiteDataReader = DBcmd.ExecuteReader()
                    DBread.Read()

                    Try
                        zSp = DBread.FieldCount
                    Catch ex As Exception

                    End Try

                End Using
            End Using
            DBcon2.Close()
            DBcon2.Dispose()

        End Using

        Using DBcon3 As SQLiteConnection = New SQLiteConnection(starTDM_DS)
            DBcon3.Open()
            DBVerb = "SELECT COUNT(*) FROM public_Stars"
            Using DBcmd3 As SQLiteCommand = New SQLiteCommand(DBVerb, DBcon3)

                zAZ = Convert.ToInt32(DBcmd3.ExecuteScalar())
            End Using
        End Using

        ' Both dimensions are one-based here: result row r goes to row r+1 and column c to column
        ' c+1, leaving row 0 and column 0 empty. A table of 3 rows and 20 columns fills rows 1 to
        ' 3 and columns 1 to 20. AzTDMStars holds the same row count.
        ReDim Ar_TDMStars(zAZ, zSp)
        AzTDMStars = zAZ
        Dim DTs_Col(1) As DataColumn

        DBVerb = "SELECT * FROM public_Stars ORDER BY ID"
        Using DBcon4 As New SQLiteConnection(starTDM_DS)
            DBcon4.Open()
            Using DBcmd4 As New SQLiteCommand(DBVerb, DBcon4)
                Using DBread4 As SQLiteDataReader = DBcmd4.ExecuteReader
                    ' No exception is caught in this method, so a failed open or read leaves
                    ' Ar_TDMStars resized and only partly filled.
                    For r = 0 To zAZ - 1

                        Application.DoEvents()
                        If DBread4.HasRows Then
                            DBread4.Read()
                            For c = 0 To zSp - 1

                                ' Uses the same Double coercion as the DB import, but values land
                                ' one column to the right, so the file's columns 2 to 4 are stored
                                ' in columns 3 to 5.
                                If c >= 2 And c <= 4 Then

                                    Try
                                        Ar_TDMStars(r + 1, c + 1) = DBread4.GetDouble(c)
                                    Catch ex As Exception
                                        Try

                                            zz = DBread4.GetString(c)
                                            Ar_TDMStars(r + 1, c + 1) = Convert.ToDouble(zz.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                        Catch ex2 As Exception
                                            Ar_TDMStars(r + 1, c + 1) = 0


                                        End Try
                                    End Try
                                Else

                                    Ar_TDMStars(r + 1, c + 1) = DBread4.GetValue(c)
                                End If
                            Next

                        End If

                    Next
                End Using
            End Using
        End Using

    End Sub


    ''' <summary>
    ''' Inserts the current StarData as one new row of the DB file, waiting on and holding the same
    ''' flag as the DB import.
    ''' </summary>
    Public Sub DB_StarSystems_AddEntry()
        While DatabaseOpen.Stars = True
            Application.DoEvents()
        End While
        DatabaseOpen.Stars = True
        StarData_Check()
        ' A record whose slot 1 (the ID) is 0 is not written. The flag must be released by hand
        ' here, because this exit comes before the Try whose Finally clears it.
        If StarData(1) = 0 Then

            DatabaseOpen.Stars = False
            Exit Sub
        End If

        ' Sys refers to the same array as StarData. Slots 1 to 19 fill the nineteen parameters in
        ' column order, and slot 0 is not written.
        Dim Sys As Object() = StarData
        Dim CmdText As String
        Dim DBcon As New SQLiteConnection
        Try
            DBcon.ConnectionString = "Data Source=" + AppPath + "\DB\VELRELIN_Stars.db;"
            DBcon.Open()

            ' "begin" and "end" wrap the insert in an explicit transaction. While it is open the
            ' connection's AutoCommit is False, which is how the Catch tells whether a rollback is
            ' needed.
            Dim PragCmd8 As New SQLiteCommand("begin", DBcon)
            PragCmd8.ExecuteNonQuery()

            CmdText = "INSERT INTO public_Stars (ID, `StarName`,`X`,`Y`,`Z`,`State`,`Note`,`Class`,`Faction`,`FactionState`,`Government`,`Security`,`Economy`,`Allegiance`,`Population`,`LastUpdate`,`PowerID`,`SystemAddress`,`Visits`) VALUES (@colID,@colName,@colX,@colY,@colZ,@colState,@colNote,@colClass,@colFaction,@colFactionState,@colGov,@colSec,@colEco,@colAll,@colPop,@colLastUpdate,@colPID,@ColAddress,@colVisits)"

            Dim DBcmd As SQLiteCommand = New SQLiteCommand(CmdText, DBcon)
            DBcmd.Parameters.AddWithValue("@colID", Sys(1))
            DBcmd.Parameters.AddWithValue("@colName", Sys(2))
            DBcmd.Parameters.AddWithValue("@colX", Sys(3))
            DBcmd.Parameters.AddWithValue("@colY", Sys(4))
            DBcmd.Parameters.AddWithValue("@colZ", Sys(5))
            DBcmd.Parameters.AddWithValue("@colState", Sys(6))
            DBcmd.Parameters.AddWithValue("@colNote", Sys(7))
            DBcmd.Parameters.AddWithValue("@colClass", Sys(8))
            DBcmd.Parameters.AddWithValue("@colFaction", Sys(9))
            DBcmd.Parameters.AddWithValue("@colFactionState", Sys(10))
            DBcmd.Parameters.AddWithValue("@colGov", Sys(11))
            DBcmd.Parameters.AddWithValue("@colSec", Sys(12))
            DBcmd.Parameters.AddWithValue("@colEco", Sys(13))
            DBcmd.Parameters.AddWithValue("@colAll", Sys(14))
            DBcmd.Parameters.AddWithValue("@colPop", Sys(15))
            DBcmd.Parameters.AddWithValue("@colLastUpdate", Sys(16))
            DBcmd.Parameters.AddWithValue("@colPID", Sys(17))
            DBcmd.Parameters.AddWithValue("@ColAddress", Sys(18))
            DBcmd.Parameters.AddWithValue("@colVisits", Sys(19))

            DBcmd.ExecuteNonQuery()

            Dim PragCmd9 As New SQLiteCommand("end", DBcon)
            PragCmd9.ExecuteNonQuery()

            PragCmd9.Dispose()
            DBcon.Close()
            DBcon.Dispose()
        Catch
            ' A statement that throws leaves its transaction open: it is rolled back and the
            ' connection closed, so the file is not left locked.
            If DBcon.State = ConnectionState.Open AndAlso Not DBcon.AutoCommit Then Call New SQLiteCommand("rollback", DBcon).ExecuteNonQuery()
            DBcon.Dispose()
            ' The error is rethrown to the caller after cleanup, and the Finally still runs before
            ' it leaves.
            Throw
        Finally
            ' Runs after success, failure and the rethrow alike, so a failed insert never leaves
            ' the flag set and blocks later imports or inserts.
            DatabaseOpen.Stars = False
        End Try
    End Sub


End Module
